Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ddlFont = New System.Windows.Forms.ComboBox()
        Me.numSize = New System.Windows.Forms.NumericUpDown()
        Me.txtSample = New System.Windows.Forms.TextBox()
        CType(Me.numSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ddlFont
        '
        Me.ddlFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlFont.Location = New System.Drawing.Point(12, 12)
        Me.ddlFont.Name = "ddlFont"
        Me.ddlFont.Size = New System.Drawing.Size(250, 21)
        Me.ddlFont.TabIndex = 0
        '
        'numSize
        '
        Me.numSize.Location = New System.Drawing.Point(272, 12)
        Me.numSize.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.numSize.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.numSize.Name = "numSize"
        Me.numSize.Size = New System.Drawing.Size(60, 20)
        Me.numSize.TabIndex = 1
        Me.numSize.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'txtSample
        '
        Me.txtSample.Location = New System.Drawing.Point(12, 45)
        Me.txtSample.Multiline = True
        Me.txtSample.Name = "txtSample"
        Me.txtSample.Size = New System.Drawing.Size(420, 110)
        Me.txtSample.TabIndex = 2
        Me.txtSample.Text = "Pay John Smith" & Global.Microsoft.VisualBasic.vbCrLf & "One Thousand Two Hundred Thirty Four and Cents Fifty Only" & Global.Microsoft.VisualBasic.vbCrLf & "**1,234.50  01/02/2011"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(444, 167)
        Me.Controls.Add(Me.ddlFont)
        Me.Controls.Add(Me.numSize)
        Me.Controls.Add(Me.txtSample)
        Me.Name = "Form1"
        Me.Text = "Test Font"
        CType(Me.numSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ddlFont As System.Windows.Forms.ComboBox
    Friend WithEvents numSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSample As System.Windows.Forms.TextBox
End Class
End Namespace
