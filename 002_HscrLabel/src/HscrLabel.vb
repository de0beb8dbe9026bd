''' <summary>
''' Scrolls a label leftward across its parent. Each timer tick moves it 50 pixels; once it has
''' fully left the left edge, it raises ScrollFinished and then either stops or wraps to the
''' parent's right edge, depending on the handler's answer. StartScroll places the label and starts
''' the timer, StopScroll halts it, and Restart only repositions it.
''' </summary>
Public Class HscrLabel
    Inherits System.Windows.Forms.Label

    Private Const mcstrDefaultURL As String = "http://www.sample-books.example/"
    Private Const mcblnDefEnableLink As Boolean = False

    Private mblnEnabled As Boolean          'コントロールが有効かどうかマーク

    Private mstrLinkURL As String           'リンクするURL
    Private mblnEnableLink As Boolean       'リンク有効/無効

    Public Event ScrollFinished(ByVal sender As Object, ByRef bolHide As Boolean)

    Public Property LinkURL() As String
        Get
            Return mstrLinkURL
        End Get
        Set(ByVal value As String)
            mstrLinkURL = value
        End Set
    End Property

    ''' <summary>
    ''' Milliseconds between 50-pixel steps, so smaller values scroll faster.
    ''' </summary>
    Public Property interval() As Integer
        Get
            Return tmrTimer.Interval
        End Get
        Set(ByVal value As Integer)
            tmrTimer.Interval = value
        End Set
    End Property

    Public Sub Restart(ByVal StartPos As Integer)
        MyBase.Left = StartPos
    End Sub

    Public Sub StartScroll(ByVal pos As Integer)
        MyBase.Left = pos

        tmrTimer.Enabled = True
    End Sub

    Public Sub StopScroll()
        tmrTimer.Enabled = False
    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick

        Static i As Integer

        ' Finished only once the right edge is past zero, e.g. Left -130 with Width 120 gives -10.
        If MyBase.Left + MyBase.Width < 0 Then

            i = i + 1

            Dim bolHide As Boolean
            ' bolHide starts False, so if no handler sets it, the label wraps around.
            RaiseEvent ScrollFinished(sender, bolHide)

            If bolHide = True Then

                StopScroll()

            Else
                ' Restarts at the parent's right edge, so the label enters again from the right.
                MyBase.Left = MyBase.Parent.ClientSize.Width
            End If
        Else
            MyBase.Left = MyBase.Left - 50

        End If
    End Sub
End Class
