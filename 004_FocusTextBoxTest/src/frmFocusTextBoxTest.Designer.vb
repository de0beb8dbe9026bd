Partial Public Class frmFocusTextBoxTest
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
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FocusTextBox1 = New FocusTextBox.FocusTextBox
        Me.FocusTextBox2 = New FocusTextBox.FocusTextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'FocusTextBox1
        '
        Me.FocusTextBox1.Location = New System.Drawing.Point(64, 24)
        Me.FocusTextBox1.Name = "FocusTextBox1"
        Me.FocusTextBox1.TabIndex = 0
        Me.FocusTextBox1.Text = "FocusTextBox1"
        '
        'FocusTextBox2
        '
        Me.FocusTextBox2.Location = New System.Drawing.Point(64, 56)
        Me.FocusTextBox2.Name = "FocusTextBox2"
        Me.FocusTextBox2.TabIndex = 1
        Me.FocusTextBox2.Text = "FocusTextBox2"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(64, 88)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "TextBox1"
        '
        'frmFocusTextBoxTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 133)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBox1, Me.FocusTextBox2, Me.FocusTextBox1})
        Me.Name = "frmFocusTextBoxTest"
        Me.Text = "FoucsTextBox Test Container"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FocusTextBox2 As FocusTextBox.FocusTextBox
    Friend WithEvents FocusTextBox1 As FocusTextBox.FocusTextBox

End Class
