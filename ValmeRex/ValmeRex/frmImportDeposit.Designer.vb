Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportDeposit
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFile = New Telerik.WinControls.UI.RadTextBox()
        Me.btnBrowse = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlBankAccount = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlDepositType = New Telerik.WinControls.UI.RadDropDownList()
        Me.gvImport = New Telerik.WinControls.UI.RadGridView()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnImport = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.Location = New System.Drawing.Point(20, 10)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(500, 18)
        Me.lblHeader1.Text = "IMPORT DEPOSIT DETAILS"
        '
        'lblHearder2
        '
        Me.lblHearder2.Location = New System.Drawing.Point(20, 30)
        Me.lblHearder2.Name = "lblHearder2"
        Me.lblHearder2.Size = New System.Drawing.Size(700, 16)
        Me.lblHearder2.Text = "Choose an Excel file (Sheet1), map its columns, check the rows and import them."
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(20, 64)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel1.Text = "Excel File"
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(150, 62)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(400, 20)
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(560, 60)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(100, 24)
        Me.btnBrowse.Text = "Browse..."
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(20, 94)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel2.Text = "Bank Account"
        '
        'ddlBankAccount
        '
        Me.ddlBankAccount.Location = New System.Drawing.Point(150, 92)
        Me.ddlBankAccount.Name = "ddlBankAccount"
        Me.ddlBankAccount.Size = New System.Drawing.Size(250, 20)
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(20, 124)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel3.Text = "Deposit Type"
        '
        'ddlDepositType
        '
        Me.ddlDepositType.Location = New System.Drawing.Point(150, 122)
        Me.ddlDepositType.Name = "ddlDepositType"
        Me.ddlDepositType.Size = New System.Drawing.Size(250, 20)
        '
        'gvImport
        '
        Me.gvImport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvImport.Location = New System.Drawing.Point(0, 155)
        Me.gvImport.MasterTemplate.AllowAddNewRow = False
        Me.gvImport.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.gvImport.Name = "gvImport"
        Me.gvImport.ReadOnly = True
        Me.gvImport.ShowGroupPanel = False
        Me.gvImport.Size = New System.Drawing.Size(900, 405)
        '
        'pnlButtons
        '
        Me.pnlButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlButtons.Controls.Add(Me.btnImport)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Location = New System.Drawing.Point(0, 560)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(900, 40)
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(10, 7)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(100, 26)
        Me.btnImport.Text = "Import"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(114, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        '
        'frmImportDeposit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.ddlBankAccount)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.ddlDepositType)
        Me.Controls.Add(Me.gvImport)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "frmImportDeposit"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlBankAccount As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlDepositType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents gvImport As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnImport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
End Namespace
