Partial Class FormStandard
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Friend WithEvents sbrMessage As System.Windows.Forms.StatusBar
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFl As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHp As System.Windows.Forms.MenuItem
    Friend WithEvents cmdCommit As System.Windows.Forms.Button
    Friend WithEvents mnuFlSetup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFlPrint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFlExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdUndo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdRepeat As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFlLogout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClear As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.sbrMessage = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuFl = New System.Windows.Forms.MenuItem()
        Me.mnuFlLogout = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.mnuFlSetup = New System.Windows.Forms.MenuItem()
        Me.mnuFlPrint = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.mnuFlExit = New System.Windows.Forms.MenuItem()
        Me.mnuEd = New System.Windows.Forms.MenuItem()
        Me.mnuEdUndo = New System.Windows.Forms.MenuItem()
        Me.mnuEdRepeat = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.mnuEdCut = New System.Windows.Forms.MenuItem()
        Me.mnuEdCopy = New System.Windows.Forms.MenuItem()
        Me.mnuEdPaste = New System.Windows.Forms.MenuItem()
        Me.mnuEdDelete = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.mnuClear = New System.Windows.Forms.MenuItem()
        Me.mnuHp = New System.Windows.Forms.MenuItem()
        Me.cmdCommit = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sbrMessage
        '
        Me.sbrMessage.Location = New System.Drawing.Point(0, 257)
        Me.sbrMessage.Name = "sbrMessage"
        Me.sbrMessage.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1})
        Me.sbrMessage.Size = New System.Drawing.Size(416, 16)
        Me.sbrMessage.TabIndex = 0
        Me.sbrMessage.Text = "コマンド"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Text = "StatusBarPanel1"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFl, Me.mnuEd, Me.mnuHp})
        '
        'mnuFl
        '
        Me.mnuFl.Index = 0
        Me.mnuFl.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFlLogout, Me.MenuItem18, Me.mnuFlSetup, Me.mnuFlPrint, Me.MenuItem5, Me.mnuFlExit})
        Me.mnuFl.Text = "ファイル(&F)"
        '
        'mnuFlLogout
        '
        Me.mnuFlLogout.Index = 0
        Me.mnuFlLogout.Text = "ログアウト(&O)"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 1
        Me.MenuItem18.Text = "-"
        '
        'mnuFlSetup
        '
        Me.mnuFlSetup.Index = 2
        Me.mnuFlSetup.Text = "プリンタの設定(&U)..."
        '
        'mnuFlPrint
        '
        Me.mnuFlPrint.Index = 3
        Me.mnuFlPrint.Text = "印刷(&P)..."
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "-"
        '
        'mnuFlExit
        '
        Me.mnuFlExit.Index = 5
        Me.mnuFlExit.Text = "閉じる(&X)"
        '
        'mnuEd
        '
        Me.mnuEd.Index = 1
        Me.mnuEd.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEdUndo, Me.mnuEdRepeat, Me.MenuItem10, Me.mnuEdCut, Me.mnuEdCopy, Me.mnuEdPaste, Me.mnuEdDelete, Me.MenuItem14, Me.mnuClear})
        Me.mnuEd.Text = "編集(&E)"
        '
        'mnuEdUndo
        '
        Me.mnuEdUndo.Index = 0
        Me.mnuEdUndo.Text = "元に戻す(&U)"
        '
        'mnuEdRepeat
        '
        Me.mnuEdRepeat.Index = 1
        Me.mnuEdRepeat.Text = "繰り返し(R)"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "-"
        '
        'mnuEdCut
        '
        Me.mnuEdCut.Index = 3
        Me.mnuEdCut.Text = "切り取り(&T)"
        '
        'mnuEdCopy
        '
        Me.mnuEdCopy.Index = 4
        Me.mnuEdCopy.Text = "コピー(&C)"
        '
        'mnuEdPaste
        '
        Me.mnuEdPaste.Index = 5
        Me.mnuEdPaste.Text = "貼り付け(&P)"
        '
        'mnuEdDelete
        '
        Me.mnuEdDelete.Index = 6
        Me.mnuEdDelete.Text = "削除(&D)"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 7
        Me.MenuItem14.Text = "-"
        '
        'mnuClear
        '
        Me.mnuClear.Index = 8
        Me.mnuClear.Text = "クリア(&A)"
        '
        'mnuHp
        '
        Me.mnuHp.Index = 2
        Me.mnuHp.Text = "ヘルプ(&H)"
        '
        'cmdCommit
        '
        Me.cmdCommit.Location = New System.Drawing.Point(8, 8)
        Me.cmdCommit.Name = "cmdCommit"
        Me.cmdCommit.Size = New System.Drawing.Size(72, 24)
        Me.cmdCommit.TabIndex = 1
        Me.cmdCommit.Text = "決定"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(88, 8)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "取消"
        '
        'FormStandard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(416, 273)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCancel, Me.cmdCommit, Me.sbrMessage})
        Me.Menu = Me.MainMenu1
        Me.Name = "FormStandard"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
