' A user control that slides an inner label leftward across its own area on a timer, 50 pixels per
' tick. Text, Font and ForeColor go through to the label, and LabelBackColor colours the label
' separately from the control's own background. StartScroll places the label and starts the timer.
' Each time the label has fully left the left edge, ScrollFinished lets the handler stop the
' scrolling or send the label back to the right edge for another pass.
Option Strict On

Public Class WinHscrLabel

    Public Sub New()
        MyBase.New()

        '***********************************************************************
        '*  注意：バックカラーはベースのコントロールのプロパティを使ってください *
        '*  フォントカラーがベースになっているプロパティを参照しているので      *
        '*  フォームデザイン上フォンカラーが見つかりにくいので注意してください *
        '***********************************************************************

        'この呼び出しは、Windows.Forms コンポーネント デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The handler gets bolHide by reference and can set it to True to stop the timer; otherwise
    ''' the label starts another pass.
    ''' </summary>
    <System.ComponentModel.Description("スクロール完了通知についての説明です。")> _
    Public Event ScrollFinished(ByVal sender As Object, ByRef bolHide As Boolean)
    ''' <summary>
    ''' Counts completed passes, each added just before ScrollFinished is raised.
    ''' </summary>
    Private mintCount As Integer

    '------------------------------------------------------------
    '       スクロールタイマープロパティ
    '
    '       説明        取得 スクロールタイマーの値を返す
    '                   設定 スクロールタイマーに値を設定する
    '------------------------------------------------------------
    <System.ComponentModel.Description("スクロールする時間間隔についての説明です。")> _
    Public Property Interval() As Integer
        Get
            ' Passed straight to the timer, so this is the pause in milliseconds between 50-pixel
            ' steps.
            Interval = Me.tmrTimer.Interval
        End Get

        Set(ByVal Value As Integer)
            Me.tmrTimer.Interval = Value
        End Set
    End Property

    '------------------------------------------------------------
    '       コントロールバックカラープロパティ
    '
    '       説明        取得 コントロールバックカラーの値を返す
    '                   設定 コントロールバックカラーに値を設定する
    '------------------------------------------------------------
    <System.ComponentModel.Browsable(False)> _
    Public Overloads Overrides Property BackColor() As System.Drawing.Color
        Get
            BackColor = MyBase.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            MyBase.BackColor = Value
        End Set
    End Property

    '------------------------------------------------------------
    '       コントロールバックカラープロパティ
    '
    '       説明        取得 コントロールバックカラーの値を返す
    '                   設定 コントロールバックカラーに値を設定する
    '------------------------------------------------------------
    Public Property LabelBackColor() As System.Drawing.Color
        Get
            LabelBackColor = Me.lblDisplay.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.lblDisplay.BackColor = Value
        End Set
    End Property

    '------------------------------------------------------------
    '       コントロール色プロパティ
    '
    '       説明        取得 コントロール色の値を返す
    '                   設定 コントロール色に値を設定する
    '------------------------------------------------------------
    Public Overloads Overrides Property ForeColor() As System.Drawing.Color
        Get
            ' The getter reads only the label, while the setter writes both base and label so they
            ' stay matched.
            ForeColor = Me.lblDisplay.ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            MyBase.ForeColor = Value
            Me.lblDisplay.ForeColor = Value
        End Set
    End Property

    Public Overloads Overrides Property Font() As System.Drawing.Font
        Get
            ' Only the label's font is read or changed here; the base control's font is left as it
            ' was.
            Return Me.lblDisplay.Font
        End Get
        Set(ByVal Value As System.Drawing.Font)
            Me.lblDisplay.Font = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Text = Me.lblDisplay.Text
        End Get
        Set(ByVal Value As String)
            Me.lblDisplay.Text = Value
        End Set
    End Property

    '------------------------------------------------------------
    '       スクロール開始メソッド
    '
    '       説明　　    スクロールタイマーをイネーブルにする
    '------------------------------------------------------------
    <System.ComponentModel.Description("スクロール開始についての説明です。")> _
    Public Sub StartScroll(ByVal pos As Integer)
        ' The position is in this control's coordinates, so passing Me.Width starts the label just
        ' off the right edge.
        Me.lblDisplay.Left = pos
        Me.tmrTimer.Enabled = True
    End Sub

    '------------------------------------------------------------
    '       スクロール停止メソッド
    '
    '       説明　　    スクロールタイマーをディセーブルにする
    '------------------------------------------------------------
    <System.ComponentModel.Description("スクロール終了についての説明です。")> _
    Public Sub StopScroll()
        ' The label stays where it stopped, and StartScroll must be called with a position to
        ' resume.
        Me.tmrTimer.Enabled = False
    End Sub

    '------------------------------------------------------------
    '       再描画メソッド
    '
    '       説明　　    ラベルコントロールを再描画する
    '------------------------------------------------------------
    Public Overrides Sub Refresh()
        ' Only the label is repainted, not the base control.
        Me.lblDisplay.Refresh()
    End Sub

    '------------------------------------------------------------
    '       スクロールタイマータイマイベント処理
    '
    '       説明　　    ラベルコントロールをスクロールする。
    '                   スクロールが終了した際はイベントを生成する
    '------------------------------------------------------------
    Private Sub tmrTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' スクロール処理
        If Me.lblDisplay.Left + Me.lblDisplay.Width < 0 Then
            ' The pass ends only when the right edge is past zero. For example, a label 200 wide
            ' at Left -200 gives 0, which is not below 0, so one more step to -250 is needed.
            Me.mintCount += 1
            ' This starts False, so a handler that ignores it keeps the label cycling.
            Dim bolHide As Boolean
            RaiseEvent ScrollFinished(sender, bolHide)
            ' When it is not set, the label jumps to the control's right edge and the next ticks
            ' move it left again.
            If bolHide Then
                ' スクロール停止
                Me.StopScroll()
            Else
                'スクロール再開
                Me.lblDisplay.Left = Me.Width
            End If
        Else
            'スクロール処理
            Me.lblDisplay.Left = Me.lblDisplay.Left - 50

        End If

    End Sub

End Class
