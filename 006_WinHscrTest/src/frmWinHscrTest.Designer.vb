Partial Public Class frmWinHscrTest
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    Friend WithEvents WinHscrLabel1 As WinHscrLabel.WinHscrLabel
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdStart = New System.Windows.Forms.Button
        Me.cmdStop = New System.Windows.Forms.Button
        Me.WinHscrLabel1 = New WinHscrLabel.WinHscrLabel
        Me.SuspendLayout()
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(16, 112)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(96, 32)
        Me.cmdStart.TabIndex = 1
        Me.cmdStart.Text = "Start"
        '
        'cmdStop
        '
        Me.cmdStop.Location = New System.Drawing.Point(128, 112)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(88, 32)
        Me.cmdStop.TabIndex = 2
        Me.cmdStop.Text = "Stop"
        '
        'WinHscrLabel1
        '
        Me.WinHscrLabel1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WinHscrLabel1.Interval = 200
        Me.WinHscrLabel1.LabelBackColor = System.Drawing.SystemColors.Highlight
        Me.WinHscrLabel1.Location = New System.Drawing.Point(8, 16)
        Me.WinHscrLabel1.Name = "WinHscrLabel1"
        Me.WinHscrLabel1.Size = New System.Drawing.Size(272, 80)
        Me.WinHscrLabel1.TabIndex = 3
        '
        'frmWinHscrTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(292, 157)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.WinHscrLabel1, Me.cmdStop, Me.cmdStart})
        Me.Name = "frmWinHscrTest"
        Me.Text = "WinHscrLabel Test Container"
        Me.ResumeLayout(False)

    End Sub

End Class
