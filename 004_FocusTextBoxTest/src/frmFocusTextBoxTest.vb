Partial Public Class frmFocusTextBoxTest

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Entry point; Application.Run blocks until this form is closed.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New frmFocusTextBoxTest())
    End Sub

End Class
