''' <summary>
''' Highlights the text box in light yellow while it has focus. OnGotFocus saves the current back
''' colour into mcolBackColor before painting, and OnLostFocus writes that saved colour back, so the
''' two overrides work as a pair. Any BackColor set while the box is focused is replaced on leaving,
''' and both overrides still call the base so the focus events are raised.
''' </summary>
Public Class FocusTextBox
    Inherits System.Windows.Forms.TextBox

    Private mcolBackColor As System.Drawing.Color  'フォーカスを得る前のバックカラー

    '------------------------------------------------------------
    '       フォーカス取得イベント処理
    '
    '       説明　　    バックカラーを退避してハイライト色にする
    '------------------------------------------------------------
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        mcolBackColor = MyBase.BackColor
        MyBase.BackColor = System.Drawing.Color.LightYellow
        MyBase.OnGotFocus(e)
    End Sub

    '------------------------------------------------------------
    '       フォーカス喪失イベント処理
    '
    '       説明　　    バックカラーを元に戻す
    '------------------------------------------------------------
    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        MyBase.BackColor = mcolBackColor
        MyBase.OnLostFocus(e)
    End Sub

End Class
