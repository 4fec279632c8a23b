Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefaultPrinter
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlChqPrinter = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlVouPrinter = New Telerik.WinControls.UI.RadDropDownList()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(20, 30)
        Me.RadLabel1.Size = New System.Drawing.Size(130, 18)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "Cheque Printer"
        '
        'ddlChqPrinter
        '
        Me.ddlChqPrinter.Location = New System.Drawing.Point(160, 28)
        Me.ddlChqPrinter.TabIndex = 0
        Me.ddlChqPrinter.Size = New System.Drawing.Size(300, 21)
        Me.ddlChqPrinter.Name = "ddlChqPrinter"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(20, 65)
        Me.RadLabel2.Size = New System.Drawing.Size(130, 18)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "Voucher Printer"
        '
        'ddlVouPrinter
        '
        Me.ddlVouPrinter.Location = New System.Drawing.Point(160, 63)
        Me.ddlVouPrinter.TabIndex = 1
        Me.ddlVouPrinter.Size = New System.Drawing.Size(300, 21)
        Me.ddlVouPrinter.Name = "ddlVouPrinter"
        '
        'pButton
        '
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pButton.Size = New System.Drawing.Size(900, 40)
        Me.pButton.Name = "pButton"
        Me.pButton.TabIndex = 90
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(10, 6)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Size = New System.Drawing.Size(100, 26)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "&Save"
        Me.pButton.Controls.Add(Me.btnSave)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(115, 6)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "&Close"
        Me.pButton.Controls.Add(Me.btnClose)
        '
        'frmDefaultPrinter
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.ddlVouPrinter)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.ddlChqPrinter)
        Me.Controls.Add(Me.RadLabel1)
        Me.Name = "frmDefaultPrinter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlChqPrinter As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlVouPrinter As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
