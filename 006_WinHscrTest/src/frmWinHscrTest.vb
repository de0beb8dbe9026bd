Option Strict On
Option Explicit On 
Imports WinHscrLabel

Partial Public Class frmWinHscrTest
    Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    ''' <summary>
    ''' Scrolling begins only on this click; loading the form does not start it.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        WinHscrLabel1.StartScroll(0)
    End Sub

    ''' <summary>
    ''' The form keeps no scroll state, so stopping relies entirely on the label.
    ''' </summary>
    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        WinHscrLabel1.StopScroll()
    End Sub

    Private Sub frmWinHscrTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
