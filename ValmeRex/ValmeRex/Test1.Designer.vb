Namespace ValmeRex
Partial Class Test1
    Inherits System.Windows.Forms.UserControl

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Test1
        '
        Me.Name = "Test1"
        Me.Size = New System.Drawing.Size(200, 20)
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
