''' <summary>
''' Example window for HscrLabel: the label scrolls from the start and the title counts its passes.
''' </summary>
Public Class frmHscrLabelExample
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets HscrLabel1_ScrollFinished bind to the label through its Handles clause.
    ''' </summary>
    Private WithEvents HscrLabel1 As New HscrLabel.HscrLabel
    Private mintCount As Integer

    Public Sub New()
        MyBase.New()

        Me.ClientSize = New System.Drawing.Size(292, 80)
        Me.Text = "HscrLabel Example"
        Me.HscrLabel1.Size = New System.Drawing.Size(292, 40)
        Me.HscrLabel1.Top = 20
        Me.HscrLabel1.Font = New System.Drawing.Font("MS UI Gothic", 24.0!)
        Me.HscrLabel1.Text = "Hello"
        Me.HscrLabel1.interval = 200
        Me.Controls.Add(Me.HscrLabel1)
        ' An argument of 0 puts the label at the form's left edge before its first step.
        Me.HscrLabel1.StartScroll(0)
    End Sub

    ''' <summary>
    ''' bolHide is left False, so after each pass the label re-enters at the right and keeps
    ''' scrolling.
    ''' </summary>
    Private Sub HscrLabel1_ScrollFinished(ByVal sender As Object, ByRef bolHide As Boolean) Handles HscrLabel1.ScrollFinished
        mintCount += 1
        Me.Text = "HscrLabel Example: " & mintCount & " passes"
    End Sub

End Class
