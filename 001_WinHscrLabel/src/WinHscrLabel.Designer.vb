Partial Class WinHscrLabel
    Inherits System.Windows.Forms.UserControl

    'UserControL はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows.Forms コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ : 以下のプロシージャは Windows.Forms コンポーネント デザイナで必要です。
    'Windows.Forms コンポーネント デザイナを使用して変更できます。  
    'コード エディタは使用しないでください。
    Friend WithEvents tmrTimer As System.Windows.Forms.Timer
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tmrTimer
        '
        Me.tmrTimer.Interval = 200
        '
        'lblDisplay
        '
        Me.lblDisplay.AutoSize = True
        Me.lblDisplay.BackColor = System.Drawing.SystemColors.Control
        Me.lblDisplay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisplay.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDisplay.Location = New System.Drawing.Point(8, 8)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(80, 32)
        Me.lblDisplay.TabIndex = 0
        Me.lblDisplay.Text = "Hello"
        '
        'WinHscrLabel
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDisplay})
        Me.Name = "WinHscrLabel"
        Me.Size = New System.Drawing.Size(200, 80)
        Me.ResumeLayout(False)

    End Sub

End Class
