Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChequeTemplate
    Inherits Telerik.WinControls.UI.RadForm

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
        Me.pLayout = New System.Windows.Forms.Panel()
        Me.btnPrevious = New Telerik.WinControls.UI.RadButton()
        Me.btnNext = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'pLayout
        '
        Me.pLayout.BackColor = System.Drawing.Color.White
        Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLayout.Location = New System.Drawing.Point(12, 12)
        Me.pLayout.Name = "pLayout"
        Me.pLayout.Size = New System.Drawing.Size(710, 255)
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(12, 290)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(85, 24)
        Me.btnPrevious.TabIndex = 0
        Me.btnPrevious.Text = "Previous"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(107, 290)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(85, 24)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "Next"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(637, 290)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 24)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'FrmChequeTemplate
        '
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(740, 326)
        Me.Controls.Add(Me.pLayout)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "FrmChequeTemplate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cheque Template"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pLayout As System.Windows.Forms.Panel
    Friend WithEvents btnPrevious As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNext As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
