' Serves as a standard form that asks the user to confirm before committing or closing and passes
' confirmed commits to subscribers through the cmdCommitClick event. Closing from the menu or from
' code goes through the same close confirmation.
Imports System.ComponentModel
Public Class FormStandard

    Public Sub New()
        MyBase.New()

        '
        ' Windows フォーム デザイナ のサポートに必要です。
        '
        InitializeComponent()

    End Sub

#Region " メニュー・ツールバー項目に関するイベント"
    ''' <summary>　ファイル/閉じる(&X) </summary>
    Private Sub mnuFlExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFlExit.Click
        ' Close runs OnClosing, so the exit menu also shows the confirmation prompt.
        Me.Close()
    End Sub
#End Region

#Region "メソッド"
    ''' <summary>
    ''' sbrMessage.Text...デフォルト値："コマンド"
    ''' </summary>
    Public Property Message() As String
        Get
            Return Me.sbrMessage.Text
        End Get
        Set(ByVal value As String)
            ' No backing field: the status bar text itself holds the value.
            Me.sbrMessage.Text = value
        End Set
    End Property
#End Region

#Region "子フォームのイベント"
    ''' <summary>　入力データを更新,追加する </summary>
    Public Event cmdCommitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

#Region "ボタンのイベント"
    Private Sub cmdCommit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCommit.Click
        ' DefaultButton2 makes Cancel the default, so pressing Enter does not commit.
        If MsgBox("表示内容で決定します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Ok Then
            ' Cancel is disabled before subscribers run and is not re-enabled here.
            Me.cmdCancel.Enabled = False
            RaiseEvent cmdCommitClick(sender, e)
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If MsgBox("編集内容を取り消します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Ok Then

        End If
    End Sub
#End Region

#Region "コードによる終了"
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        ' Only Cancel stops the close.
        If MsgBox("画面を終了します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If
        ' The base call runs even when cancelled, so Closing handlers see e.Cancel.
        MyBase.OnClosing(e)
    End Sub
#End Region

#End Region

End Class
