Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChequeImport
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
        Me.lblTemplate = New Telerik.WinControls.UI.RadLabel()
        Me.ddlTemplate = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblBank = New Telerik.WinControls.UI.RadLabel()
        Me.ddlBank = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnImport = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'lblTemplate
        '
        Me.lblTemplate.Location = New System.Drawing.Point(12, 15)
        Me.lblTemplate.Name = "lblTemplate"
        Me.lblTemplate.Size = New System.Drawing.Size(110, 18)
        Me.lblTemplate.Text = "Cheque Template"
        '
        'ddlTemplate
        '
        Me.ddlTemplate.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.ddlTemplate.Location = New System.Drawing.Point(130, 12)
        Me.ddlTemplate.Name = "ddlTemplate"
        Me.ddlTemplate.Size = New System.Drawing.Size(180, 20)
        Me.ddlTemplate.TabIndex = 0
        '
        'lblBank
        '
        Me.lblBank.Location = New System.Drawing.Point(12, 45)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(110, 18)
        Me.lblBank.Text = "Import into Bank"
        '
        'ddlBank
        '
        Me.ddlBank.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.ddlBank.Location = New System.Drawing.Point(130, 42)
        Me.ddlBank.Name = "ddlBank"
        Me.ddlBank.Size = New System.Drawing.Size(180, 20)
        Me.ddlBank.TabIndex = 1
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(130, 78)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(85, 24)
        Me.btnImport.TabIndex = 2
        Me.btnImport.Text = "Import"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(225, 78)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 24)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'FrmChequeImport
        '
        Me.ClientSize = New System.Drawing.Size(330, 115)
        Me.Controls.Add(Me.lblTemplate)
        Me.Controls.Add(Me.ddlTemplate)
        Me.Controls.Add(Me.lblBank)
        Me.Controls.Add(Me.ddlBank)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChequeImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Cheque Template"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTemplate As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlTemplate As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblBank As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlBank As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnImport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
