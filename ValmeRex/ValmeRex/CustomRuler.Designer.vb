Namespace ValmeRex
Partial Class CustomRuler
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 341)
        Me.Panel1.TabIndex = 0
        '
        'CustomRuler
        '
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel1)
        Me.Name = "CustomRuler"
        Me.Size = New System.Drawing.Size(530, 341)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
