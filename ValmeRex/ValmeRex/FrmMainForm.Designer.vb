Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewCompanyWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompany = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPayee = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPayeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditPayeeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportPayeeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddCustomerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditCustomerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportCustomerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeposit = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddDepositTypeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddDepositDetailToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditDepositToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepositWithReceiptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportDepositDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVoucher = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddWithdrawalTypeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddWithdwlDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.VoucherSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCheque = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditChequeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintLastChequeToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchPrintingToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequeTemplateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.BankReconciliationToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankReconciliationToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankwiseReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.DepositReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.PostDatedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayeeWiseReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequeBookReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesTaxReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithdrawalVoucherReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMaintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageACCategoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageACCodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmountFormatToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupPrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.DBBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetDatabaseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeDBConnectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepositReceiptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoucherReceiptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.prepayment_menuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherSettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowTooltipsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowTutorialLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestFontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestAmountWordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChineseSimplifiedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutValmeRexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TechnicalQuestionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineFeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LikeInFBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChequePrintingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TourBatchPrintingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequeVoucherPrintingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tslblCompany = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslblUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslblLanguage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblEdition = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PEdition = New Telerik.WinControls.UI.RadPanel()
        Me.LabelEdition = New Telerik.WinControls.UI.RadLabel()
        Me.ddlEdition = New Telerik.WinControls.UI.RadDropDownList()
        Me.pViewMode = New Telerik.WinControls.UI.RadPanel()
        Me.lblSwitchMode = New Telerik.WinControls.UI.RadLabel()
        Me.ddlViewMode = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadScrollablePanel1 = New Telerik.WinControls.UI.RadScrollablePanel()
        Me.lblPayee = New Telerik.WinControls.UI.RadLabel()
        Me.lblCust = New Telerik.WinControls.UI.RadLabel()
        Me.lblDeposit = New Telerik.WinControls.UI.RadLabel()
        Me.lblWithdrawal = New Telerik.WinControls.UI.RadLabel()
        Me.lblRecon = New Telerik.WinControls.UI.RadLabel()
        Me.lblBatch = New Telerik.WinControls.UI.RadLabel()
        Me.lblAlign = New Telerik.WinControls.UI.RadLabel()
        Me.lblVoucher = New Telerik.WinControls.UI.RadLabel()
        Me.lblCancelCheque = New Telerik.WinControls.UI.RadLabel()
        Me.lblCancelVoucher = New Telerik.WinControls.UI.RadLabel()
        Me.lblEditDeposit = New Telerik.WinControls.UI.RadLabel()
        Me.lblCompany = New Telerik.WinControls.UI.RadLabel()
        Me.lblEditUser = New Telerik.WinControls.UI.RadLabel()
        Me.lblBank = New Telerik.WinControls.UI.RadLabel()
        Me.lblDefaultPrinter = New Telerik.WinControls.UI.RadLabel()
        Me.lblBackupDB = New Telerik.WinControls.UI.RadLabel()
        Me.lblAdvSearch = New Telerik.WinControls.UI.RadLabel()
        Me.lblSupport = New Telerik.WinControls.UI.RadLabel()
        Me.lblErpt = New Telerik.WinControls.UI.RadLabel()
        Me.lblBuyNow = New Telerik.WinControls.UI.RadLabel()
        Me.lblRegKey = New Telerik.WinControls.UI.RadLabel()
        Me.lblDemo = New Telerik.WinControls.UI.RadLabel()
        Me.lblExit = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.lblToolTipText = New Telerik.WinControls.UI.RadLabel()
        Me.lbltooltipclose = New Telerik.WinControls.UI.RadLabel()
        Me.RadSplitContainer1 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel1 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel2 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel3 = New Telerik.WinControls.UI.SplitPanel()
        Me.lbl = New Telerik.WinControls.UI.RadLabel()
        Me.btnActiveBanks = New Telerik.WinControls.UI.RadButton()
        Me.lblCollaspeBank = New Telerik.WinControls.UI.RadLabel()
        Me.lblExpandBank = New Telerik.WinControls.UI.RadLabel()
        Me.tvBankAccount = New Telerik.WinControls.UI.RadTreeView()
        Me.lblVideoLinks = New Telerik.WinControls.UI.RadLabel()
        Me.lblCloseTutorial = New Telerik.WinControls.UI.RadLabel()
        Me.lblsp1 = New Telerik.WinControls.UI.RadLabel()
        Me.lnklblVideo = New System.Windows.Forms.LinkLabel()
        Me.btnStatistic = New Telerik.WinControls.UI.RadButton()
        Me.lblCollepseStatistic = New Telerik.WinControls.UI.RadLabel()
        Me.lblExpandStatistic = New Telerik.WinControls.UI.RadLabel()
        Me.lblsp3 = New Telerik.WinControls.UI.RadLabel()
        Me.radMainForm = New Telerik.WinControls.UI.RadPageView()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuPayee, Me.mnuDeposit, Me.mnuVoucher, Me.mnuCheque, Me.mnuReport, Me.mnuMaintenance, Me.ConfigurationToolStripMenuItem, Me.mnuLanguage, Me.HelpToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.mnuMain.Size = New System.Drawing.Size(1200, 30)
        Me.mnuMain.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewCompanyWizardToolStripMenuItem, Me.EditCompanyToolStripMenuItem, Me.mnuCompany, Me.ToolStripSeparator1, Me.AddUserToolStripMenuItem, Me.EditUserToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.ToolStripSeparator11, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "Company"
        '
        'NewCompanyWizardToolStripMenuItem
        '
        Me.NewCompanyWizardToolStripMenuItem.Name = "NewCompanyWizardToolStripMenuItem"
        Me.NewCompanyWizardToolStripMenuItem.Text = "New Company Wizard"
        '
        'EditCompanyToolStripMenuItem
        '
        Me.EditCompanyToolStripMenuItem.Name = "EditCompanyToolStripMenuItem"
        Me.EditCompanyToolStripMenuItem.Text = "Edit Company"
        '
        'mnuCompany
        '
        Me.mnuCompany.Name = "mnuCompany"
        Me.mnuCompany.Text = "Change Company"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'AddUserToolStripMenuItem
        '
        Me.AddUserToolStripMenuItem.Name = "AddUserToolStripMenuItem"
        Me.AddUserToolStripMenuItem.Text = "Add User"
        '
        'EditUserToolStripMenuItem
        '
        Me.EditUserToolStripMenuItem.Name = "EditUserToolStripMenuItem"
        Me.EditUserToolStripMenuItem.Text = "Edit User"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "Exit"
        '
        'mnuPayee
        '
        Me.mnuPayee.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddPayeeToolStripMenuItem, Me.EditPayeeToolStripMenuItem1, Me.ToolStripSeparator2, Me.ImportPayeeToolStripMenuItem1, Me.ToolStripSeparator12, Me.AddCustomerToolStripMenuItem1, Me.EditCustomerToolStripMenuItem1, Me.ToolStripSeparator3, Me.ImportCustomerToolStripMenuItem1})
        Me.mnuPayee.Name = "mnuPayee"
        Me.mnuPayee.Text = "Payee / Customer"
        '
        'AddPayeeToolStripMenuItem
        '
        Me.AddPayeeToolStripMenuItem.Name = "AddPayeeToolStripMenuItem"
        Me.AddPayeeToolStripMenuItem.Text = "Add Payee"
        '
        'EditPayeeToolStripMenuItem1
        '
        Me.EditPayeeToolStripMenuItem1.Name = "EditPayeeToolStripMenuItem1"
        Me.EditPayeeToolStripMenuItem1.Text = "Edit Payee"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ImportPayeeToolStripMenuItem1
        '
        Me.ImportPayeeToolStripMenuItem1.Name = "ImportPayeeToolStripMenuItem1"
        Me.ImportPayeeToolStripMenuItem1.Text = "Import Payee"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'AddCustomerToolStripMenuItem1
        '
        Me.AddCustomerToolStripMenuItem1.Name = "AddCustomerToolStripMenuItem1"
        Me.AddCustomerToolStripMenuItem1.Text = "Add Customer"
        '
        'EditCustomerToolStripMenuItem1
        '
        Me.EditCustomerToolStripMenuItem1.Name = "EditCustomerToolStripMenuItem1"
        Me.EditCustomerToolStripMenuItem1.Text = "Edit Customer"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ImportCustomerToolStripMenuItem1
        '
        Me.ImportCustomerToolStripMenuItem1.Name = "ImportCustomerToolStripMenuItem1"
        Me.ImportCustomerToolStripMenuItem1.Text = "Import Customer"
        '
        'mnuDeposit
        '
        Me.mnuDeposit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddDepositTypeToolStripMenuItem1, Me.ToolStripSeparator4, Me.AddDepositDetailToolStripMenuItem1, Me.EditDepositToolStripMenuItem, Me.DepositWithReceiptToolStripMenuItem, Me.ToolStripSeparator5, Me.ImportDepositDetailToolStripMenuItem})
        Me.mnuDeposit.Name = "mnuDeposit"
        Me.mnuDeposit.Text = "Deposit"
        '
        'AddDepositTypeToolStripMenuItem1
        '
        Me.AddDepositTypeToolStripMenuItem1.Name = "AddDepositTypeToolStripMenuItem1"
        Me.AddDepositTypeToolStripMenuItem1.Text = "Add Deposit Type"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'AddDepositDetailToolStripMenuItem1
        '
        Me.AddDepositDetailToolStripMenuItem1.Name = "AddDepositDetailToolStripMenuItem1"
        Me.AddDepositDetailToolStripMenuItem1.Text = "Add Deposit Detail"
        '
        'EditDepositToolStripMenuItem
        '
        Me.EditDepositToolStripMenuItem.Name = "EditDepositToolStripMenuItem"
        Me.EditDepositToolStripMenuItem.Text = "Edit Deposit"
        '
        'DepositWithReceiptToolStripMenuItem
        '
        Me.DepositWithReceiptToolStripMenuItem.Name = "DepositWithReceiptToolStripMenuItem"
        Me.DepositWithReceiptToolStripMenuItem.Text = "Deposit with Receipt"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ImportDepositDetailToolStripMenuItem
        '
        Me.ImportDepositDetailToolStripMenuItem.Name = "ImportDepositDetailToolStripMenuItem"
        Me.ImportDepositDetailToolStripMenuItem.Text = "Import Deposit Detail"
        '
        'mnuVoucher
        '
        Me.mnuVoucher.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddWithdrawalTypeToolStripMenuItem1, Me.ToolStripSeparator6, Me.AddWithdwlDetailToolStripMenuItem, Me.ToolStripSeparator13, Me.VoucherSetupToolStripMenuItem, Me.EditVoucherToolStripMenuItem, Me.ItemListToolStripMenuItem1})
        Me.mnuVoucher.Name = "mnuVoucher"
        Me.mnuVoucher.Text = "Voucher / Withdrawal"
        '
        'AddWithdrawalTypeToolStripMenuItem1
        '
        Me.AddWithdrawalTypeToolStripMenuItem1.Name = "AddWithdrawalTypeToolStripMenuItem1"
        Me.AddWithdrawalTypeToolStripMenuItem1.Text = "Add Withdrawal Type"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'AddWithdwlDetailToolStripMenuItem
        '
        Me.AddWithdwlDetailToolStripMenuItem.Name = "AddWithdwlDetailToolStripMenuItem"
        Me.AddWithdwlDetailToolStripMenuItem.Text = "Add Withdrawal Detail"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'VoucherSetupToolStripMenuItem
        '
        Me.VoucherSetupToolStripMenuItem.Name = "VoucherSetupToolStripMenuItem"
        Me.VoucherSetupToolStripMenuItem.Text = "Voucher Setup"
        '
        'EditVoucherToolStripMenuItem
        '
        Me.EditVoucherToolStripMenuItem.Name = "EditVoucherToolStripMenuItem"
        Me.EditVoucherToolStripMenuItem.Text = "Manage Voucher"
        '
        'ItemListToolStripMenuItem1
        '
        Me.ItemListToolStripMenuItem1.Name = "ItemListToolStripMenuItem1"
        Me.ItemListToolStripMenuItem1.Text = "Item List"
        '
        'mnuCheque
        '
        Me.mnuCheque.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditChequeToolStripMenuItem1, Me.PrintLastChequeToolStripMenuItem2, Me.BatchPrintingToolStripMenuItem2, Me.ChequeTemplateToolStripMenuItem1, Me.ToolStripSeparator14, Me.BankReconciliationToolStripMenuItem3})
        Me.mnuCheque.Name = "mnuCheque"
        Me.mnuCheque.Text = "Cheque"
        '
        'EditChequeToolStripMenuItem1
        '
        Me.EditChequeToolStripMenuItem1.Name = "EditChequeToolStripMenuItem1"
        Me.EditChequeToolStripMenuItem1.Text = "Manage Cheque"
        '
        'PrintLastChequeToolStripMenuItem2
        '
        Me.PrintLastChequeToolStripMenuItem2.Name = "PrintLastChequeToolStripMenuItem2"
        Me.PrintLastChequeToolStripMenuItem2.Text = "Print Last Cheque"
        '
        'BatchPrintingToolStripMenuItem2
        '
        Me.BatchPrintingToolStripMenuItem2.Name = "BatchPrintingToolStripMenuItem2"
        Me.BatchPrintingToolStripMenuItem2.Text = "Batch Printing"
        '
        'ChequeTemplateToolStripMenuItem1
        '
        Me.ChequeTemplateToolStripMenuItem1.Name = "ChequeTemplateToolStripMenuItem1"
        Me.ChequeTemplateToolStripMenuItem1.Text = "Cheque Template"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        'BankReconciliationToolStripMenuItem3
        '
        Me.BankReconciliationToolStripMenuItem3.Name = "BankReconciliationToolStripMenuItem3"
        Me.BankReconciliationToolStripMenuItem3.Text = "Bank Reconciliation"
        '
        'mnuReport
        '
        Me.mnuReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BankReconciliationToolStripMenuItem4, Me.BankwiseReportToolStripMenuItem1, Me.ToolStripSeparator7, Me.DepositReportToolStripMenuItem1, Me.ToolStripSeparator8, Me.PostDatedToolStripMenuItem, Me.PayeeWiseReportToolStripMenuItem1, Me.ACReportToolStripMenuItem, Me.ChequeBookReportToolStripMenuItem, Me.SalesTaxReportToolStripMenuItem1, Me.WithdrawalVoucherReportToolStripMenuItem, Me.AdvancedSearchToolStripMenuItem})
        Me.mnuReport.Name = "mnuReport"
        Me.mnuReport.Text = "Reports"
        '
        'BankReconciliationToolStripMenuItem4
        '
        Me.BankReconciliationToolStripMenuItem4.Name = "BankReconciliationToolStripMenuItem4"
        Me.BankReconciliationToolStripMenuItem4.Text = "Bank Reconciliation Report"
        '
        'BankwiseReportToolStripMenuItem1
        '
        Me.BankwiseReportToolStripMenuItem1.Name = "BankwiseReportToolStripMenuItem1"
        Me.BankwiseReportToolStripMenuItem1.Text = "Bank-wise Report"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'DepositReportToolStripMenuItem1
        '
        Me.DepositReportToolStripMenuItem1.Name = "DepositReportToolStripMenuItem1"
        Me.DepositReportToolStripMenuItem1.Text = "Deposit Report"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'PostDatedToolStripMenuItem
        '
        Me.PostDatedToolStripMenuItem.Name = "PostDatedToolStripMenuItem"
        Me.PostDatedToolStripMenuItem.Text = "Post-dated Cheque Report"
        '
        'PayeeWiseReportToolStripMenuItem1
        '
        Me.PayeeWiseReportToolStripMenuItem1.Name = "PayeeWiseReportToolStripMenuItem1"
        Me.PayeeWiseReportToolStripMenuItem1.Text = "Payee-wise Report"
        '
        'ACReportToolStripMenuItem
        '
        Me.ACReportToolStripMenuItem.Name = "ACReportToolStripMenuItem"
        Me.ACReportToolStripMenuItem.Text = "A/C Report"
        '
        'ChequeBookReportToolStripMenuItem
        '
        Me.ChequeBookReportToolStripMenuItem.Name = "ChequeBookReportToolStripMenuItem"
        Me.ChequeBookReportToolStripMenuItem.Text = "Cheque Book Report"
        '
        'SalesTaxReportToolStripMenuItem1
        '
        Me.SalesTaxReportToolStripMenuItem1.Name = "SalesTaxReportToolStripMenuItem1"
        Me.SalesTaxReportToolStripMenuItem1.Text = "Sales Tax Report"
        '
        'WithdrawalVoucherReportToolStripMenuItem
        '
        Me.WithdrawalVoucherReportToolStripMenuItem.Name = "WithdrawalVoucherReportToolStripMenuItem"
        Me.WithdrawalVoucherReportToolStripMenuItem.Text = "Withdrawal (Voucher) Report"
        '
        'AdvancedSearchToolStripMenuItem
        '
        Me.AdvancedSearchToolStripMenuItem.Name = "AdvancedSearchToolStripMenuItem"
        Me.AdvancedSearchToolStripMenuItem.Text = "Advanced Search"
        '
        'mnuMaintenance
        '
        Me.mnuMaintenance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BankToolStripMenuItem, Me.ManageACCategoriesToolStripMenuItem, Me.ManageACCodesToolStripMenuItem, Me.AmountFormatToolStripMenuItem1, Me.SetupPrinterToolStripMenuItem, Me.ToolStripSeparator9, Me.DBBackupToolStripMenuItem, Me.ResetDatabaseToolStripMenuItem1, Me.ChangeDBConnectionToolStripMenuItem})
        Me.mnuMaintenance.Name = "mnuMaintenance"
        Me.mnuMaintenance.Text = "Maintenance"
        '
        'BankToolStripMenuItem
        '
        Me.BankToolStripMenuItem.Name = "BankToolStripMenuItem"
        Me.BankToolStripMenuItem.Text = "Bank"
        '
        'ManageACCategoriesToolStripMenuItem
        '
        Me.ManageACCategoriesToolStripMenuItem.Name = "ManageACCategoriesToolStripMenuItem"
        Me.ManageACCategoriesToolStripMenuItem.Text = "Manage A/C Categories"
        '
        'ManageACCodesToolStripMenuItem
        '
        Me.ManageACCodesToolStripMenuItem.Name = "ManageACCodesToolStripMenuItem"
        Me.ManageACCodesToolStripMenuItem.Text = "Manage A/C Codes"
        '
        'AmountFormatToolStripMenuItem1
        '
        Me.AmountFormatToolStripMenuItem1.Name = "AmountFormatToolStripMenuItem1"
        Me.AmountFormatToolStripMenuItem1.Text = "Amount Format"
        '
        'SetupPrinterToolStripMenuItem
        '
        Me.SetupPrinterToolStripMenuItem.Name = "SetupPrinterToolStripMenuItem"
        Me.SetupPrinterToolStripMenuItem.Text = "Setup Printer"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'DBBackupToolStripMenuItem
        '
        Me.DBBackupToolStripMenuItem.Name = "DBBackupToolStripMenuItem"
        Me.DBBackupToolStripMenuItem.Text = "DB Backup"
        '
        'ResetDatabaseToolStripMenuItem1
        '
        Me.ResetDatabaseToolStripMenuItem1.Name = "ResetDatabaseToolStripMenuItem1"
        Me.ResetDatabaseToolStripMenuItem1.Text = "Reset Database"
        '
        'ChangeDBConnectionToolStripMenuItem
        '
        Me.ChangeDBConnectionToolStripMenuItem.Name = "ChangeDBConnectionToolStripMenuItem"
        Me.ChangeDBConnectionToolStripMenuItem.Text = "Change DB Connection"
        '
        'ConfigurationToolStripMenuItem
        '
        Me.ConfigurationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DepositReceiptToolStripMenuItem, Me.VoucherReceiptToolStripMenuItem, Me.prepayment_menuitem, Me.OtherSettingToolStripMenuItem, Me.ToolStripSeparator10, Me.ShowTooltipsToolStripMenuItem, Me.ShowTutorialLinkToolStripMenuItem, Me.TestFontToolStripMenuItem, Me.TestAmountWordsToolStripMenuItem})
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        Me.ConfigurationToolStripMenuItem.Text = "Configuration"
        '
        'DepositReceiptToolStripMenuItem
        '
        Me.DepositReceiptToolStripMenuItem.Name = "DepositReceiptToolStripMenuItem"
        Me.DepositReceiptToolStripMenuItem.Text = "Deposit Receipt Number"
        '
        'VoucherReceiptToolStripMenuItem
        '
        Me.VoucherReceiptToolStripMenuItem.Name = "VoucherReceiptToolStripMenuItem"
        Me.VoucherReceiptToolStripMenuItem.Text = "Voucher Receipt"
        '
        'prepayment_menuitem
        '
        Me.prepayment_menuitem.Name = "prepayment_menuitem"
        Me.prepayment_menuitem.Text = "Prepayment"
        Me.prepayment_menuitem.CheckOnClick = True
        '
        'OtherSettingToolStripMenuItem
        '
        Me.OtherSettingToolStripMenuItem.Name = "OtherSettingToolStripMenuItem"
        Me.OtherSettingToolStripMenuItem.Text = "Other Setting"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'ShowTooltipsToolStripMenuItem
        '
        Me.ShowTooltipsToolStripMenuItem.Name = "ShowTooltipsToolStripMenuItem"
        Me.ShowTooltipsToolStripMenuItem.Text = "Show ToolTips"
        '
        'ShowTutorialLinkToolStripMenuItem
        '
        Me.ShowTutorialLinkToolStripMenuItem.Name = "ShowTutorialLinkToolStripMenuItem"
        Me.ShowTutorialLinkToolStripMenuItem.Text = "Show Tutorial Link"
        '
        'TestFontToolStripMenuItem
        '
        Me.TestFontToolStripMenuItem.Name = "TestFontToolStripMenuItem"
        Me.TestFontToolStripMenuItem.Text = "Test Font"
        '
        'TestAmountWordsToolStripMenuItem
        '
        Me.TestAmountWordsToolStripMenuItem.Name = "TestAmountWordsToolStripMenuItem"
        Me.TestAmountWordsToolStripMenuItem.Text = "Test Amount in Words"
        '
        'mnuLanguage
        '
        Me.mnuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem1, Me.FrenchToolStripMenuItem1, Me.ChineseSimplifiedToolStripMenuItem})
        Me.mnuLanguage.Name = "mnuLanguage"
        Me.mnuLanguage.Text = "Language"
        '
        'EnglishToolStripMenuItem1
        '
        Me.EnglishToolStripMenuItem1.Name = "EnglishToolStripMenuItem1"
        Me.EnglishToolStripMenuItem1.Text = "English"
        '
        'FrenchToolStripMenuItem1
        '
        Me.FrenchToolStripMenuItem1.Name = "FrenchToolStripMenuItem1"
        Me.FrenchToolStripMenuItem1.Text = "French"
        '
        'ChineseSimplifiedToolStripMenuItem
        '
        Me.ChineseSimplifiedToolStripMenuItem.Name = "ChineseSimplifiedToolStripMenuItem"
        Me.ChineseSimplifiedToolStripMenuItem.Text = "Chinese (Simplified)"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutValmeRexToolStripMenuItem, Me.TechnicalQuestionToolStripMenuItem, Me.OnlineFeedbackToolStripMenuItem, Me.ErrorReportToolStripMenuItem, Me.LikeInFBToolStripMenuItem, Me.ToolStripSeparator15, Me.ChequePrintingToolStripMenuItem, Me.TourBatchPrintingToolStripMenuItem, Me.ChequeVoucherPrintingToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutValmeRexToolStripMenuItem
        '
        Me.AboutValmeRexToolStripMenuItem.Name = "AboutValmeRexToolStripMenuItem"
        Me.AboutValmeRexToolStripMenuItem.Text = "About ValmeRex"
        '
        'TechnicalQuestionToolStripMenuItem
        '
        Me.TechnicalQuestionToolStripMenuItem.Name = "TechnicalQuestionToolStripMenuItem"
        Me.TechnicalQuestionToolStripMenuItem.Text = "Technical Question"
        '
        'OnlineFeedbackToolStripMenuItem
        '
        Me.OnlineFeedbackToolStripMenuItem.Name = "OnlineFeedbackToolStripMenuItem"
        Me.OnlineFeedbackToolStripMenuItem.Text = "Online Feedback"
        '
        'ErrorReportToolStripMenuItem
        '
        Me.ErrorReportToolStripMenuItem.Name = "ErrorReportToolStripMenuItem"
        Me.ErrorReportToolStripMenuItem.Text = "Error Report"
        '
        'LikeInFBToolStripMenuItem
        '
        Me.LikeInFBToolStripMenuItem.Name = "LikeInFBToolStripMenuItem"
        Me.LikeInFBToolStripMenuItem.Text = "Like us on Facebook"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        '
        'ChequePrintingToolStripMenuItem
        '
        Me.ChequePrintingToolStripMenuItem.Name = "ChequePrintingToolStripMenuItem"
        Me.ChequePrintingToolStripMenuItem.Text = "Cheque Printing"
        '
        'TourBatchPrintingToolStripMenuItem
        '
        Me.TourBatchPrintingToolStripMenuItem.Name = "TourBatchPrintingToolStripMenuItem"
        Me.TourBatchPrintingToolStripMenuItem.Text = "Batch Printing"
        '
        'ChequeVoucherPrintingToolStripMenuItem
        '
        Me.ChequeVoucherPrintingToolStripMenuItem.Name = "ChequeVoucherPrintingToolStripMenuItem"
        Me.ChequeVoucherPrintingToolStripMenuItem.Text = "Cheque and Voucher Printing"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslblCompany, Me.tslblUser, Me.tslblLanguage, Me.lblEdition})
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 5
        '
        'tslblCompany
        '
        Me.tslblCompany.Name = "tslblCompany"
        Me.tslblCompany.Text = "Company - "
        Me.tslblCompany.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'tslblUser
        '
        Me.tslblUser.Name = "tslblUser"
        Me.tslblUser.Text = "User - "
        Me.tslblUser.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'tslblLanguage
        '
        Me.tslblLanguage.Name = "tslblLanguage"
        Me.tslblLanguage.Text = "Language - English"
        Me.tslblLanguage.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'lblEdition
        '
        Me.lblEdition.Name = "lblEdition"
        Me.lblEdition.Text = "Edition - "
        '
        'PEdition
        '
        Me.PEdition.Controls.Add(Me.ddlEdition)
        Me.PEdition.Controls.Add(Me.LabelEdition)
        Me.PEdition.Location = New System.Drawing.Point(800, 2)
        Me.PEdition.Name = "PEdition"
        Me.PEdition.Size = New System.Drawing.Size(175, 26)
        Me.PEdition.Visible = False
        '
        'LabelEdition
        '
        Me.LabelEdition.AutoSize = False
        Me.LabelEdition.Location = New System.Drawing.Point(3, 5)
        Me.LabelEdition.Name = "LabelEdition"
        Me.LabelEdition.Size = New System.Drawing.Size(50, 18)
        Me.LabelEdition.Text = "Edition"
        '
        'ddlEdition
        '
        Me.ddlEdition.Location = New System.Drawing.Point(55, 2)
        Me.ddlEdition.Name = "ddlEdition"
        Me.ddlEdition.Size = New System.Drawing.Size(115, 21)
        Me.ddlEdition.Text = ""
        Me.ddlEdition.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.ddlEdition.Items.AddRange(New Object() {"Lite", "Professional", "Enterprise", "Ultimate"})
        '
        'pViewMode
        '
        Me.pViewMode.Controls.Add(Me.ddlViewMode)
        Me.pViewMode.Controls.Add(Me.lblSwitchMode)
        Me.pViewMode.Location = New System.Drawing.Point(985, 2)
        Me.pViewMode.Name = "pViewMode"
        Me.pViewMode.Size = New System.Drawing.Size(205, 26)
        '
        'lblSwitchMode
        '
        Me.lblSwitchMode.AutoSize = False
        Me.lblSwitchMode.Location = New System.Drawing.Point(3, 5)
        Me.lblSwitchMode.Name = "lblSwitchMode"
        Me.lblSwitchMode.Size = New System.Drawing.Size(80, 18)
        Me.lblSwitchMode.Text = "Switch Mode"
        '
        'ddlViewMode
        '
        Me.ddlViewMode.Location = New System.Drawing.Point(85, 2)
        Me.ddlViewMode.Name = "ddlViewMode"
        Me.ddlViewMode.Size = New System.Drawing.Size(115, 21)
        Me.ddlViewMode.Text = ""
        Me.ddlViewMode.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.ddlViewMode.Items.AddRange(New Object() {"Full Mode", "Simple Mode"})
        Me.ddlViewMode.SelectedIndex = 0
        '
        'RadScrollablePanel1
        '
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblExit)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblDemo)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblRegKey)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblBuyNow)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblErpt)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblSupport)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblAdvSearch)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblBackupDB)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblDefaultPrinter)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblBank)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblEditUser)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblCompany)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblEditDeposit)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblCancelVoucher)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblCancelCheque)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblVoucher)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblAlign)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblBatch)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblRecon)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblWithdrawal)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblDeposit)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblCust)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.lblPayee)
        Me.RadScrollablePanel1.PanelContainer.Controls.Add(Me.RadLabel7)
        Me.RadScrollablePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadScrollablePanel1.Name = "RadScrollablePanel1"
        Me.RadScrollablePanel1.Size = New System.Drawing.Size(1200, 92)
        Me.RadScrollablePanel1.BackgroundImage = Global.My.Resources.Resources.qsfModuleTop2
        '
        'lblPayee
        '
        Me.lblPayee.AutoSize = False
        Me.lblPayee.Location = New System.Drawing.Point(4, 4)
        Me.lblPayee.Name = "lblPayee"
        Me.lblPayee.Size = New System.Drawing.Size(62, 66)
        Me.lblPayee.Text = "Payee"
        Me.lblPayee.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPayee.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPayee.BackColor = System.Drawing.Color.Transparent
        Me.lblPayee.TabIndex = 0
        '
        'lblCust
        '
        Me.lblCust.AutoSize = False
        Me.lblCust.Location = New System.Drawing.Point(68, 4)
        Me.lblCust.Name = "lblCust"
        Me.lblCust.Size = New System.Drawing.Size(62, 66)
        Me.lblCust.Text = "Customer"
        Me.lblCust.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCust.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCust.BackColor = System.Drawing.Color.Transparent
        Me.lblCust.TabIndex = 1
        '
        'lblDeposit
        '
        Me.lblDeposit.AutoSize = False
        Me.lblDeposit.Location = New System.Drawing.Point(132, 4)
        Me.lblDeposit.Name = "lblDeposit"
        Me.lblDeposit.Size = New System.Drawing.Size(62, 66)
        Me.lblDeposit.Text = "Deposit"
        Me.lblDeposit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDeposit.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblDeposit.BackColor = System.Drawing.Color.Transparent
        Me.lblDeposit.TabIndex = 2
        '
        'lblWithdrawal
        '
        Me.lblWithdrawal.AutoSize = False
        Me.lblWithdrawal.Location = New System.Drawing.Point(196, 4)
        Me.lblWithdrawal.Name = "lblWithdrawal"
        Me.lblWithdrawal.Size = New System.Drawing.Size(62, 66)
        Me.lblWithdrawal.Text = "Withdrawal"
        Me.lblWithdrawal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblWithdrawal.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblWithdrawal.BackColor = System.Drawing.Color.Transparent
        Me.lblWithdrawal.TabIndex = 3
        '
        'lblRecon
        '
        Me.lblRecon.AutoSize = False
        Me.lblRecon.Location = New System.Drawing.Point(260, 4)
        Me.lblRecon.Name = "lblRecon"
        Me.lblRecon.Size = New System.Drawing.Size(62, 66)
        Me.lblRecon.Text = "Reconcile"
        Me.lblRecon.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRecon.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblRecon.BackColor = System.Drawing.Color.Transparent
        Me.lblRecon.TabIndex = 4
        '
        'lblBatch
        '
        Me.lblBatch.AutoSize = False
        Me.lblBatch.Location = New System.Drawing.Point(324, 4)
        Me.lblBatch.Name = "lblBatch"
        Me.lblBatch.Size = New System.Drawing.Size(62, 66)
        Me.lblBatch.Text = "Batch"
        Me.lblBatch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblBatch.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblBatch.BackColor = System.Drawing.Color.Transparent
        Me.lblBatch.TabIndex = 5
        '
        'lblAlign
        '
        Me.lblAlign.AutoSize = False
        Me.lblAlign.Location = New System.Drawing.Point(388, 4)
        Me.lblAlign.Name = "lblAlign"
        Me.lblAlign.Size = New System.Drawing.Size(62, 66)
        Me.lblAlign.Text = "Alignment"
        Me.lblAlign.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAlign.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblAlign.BackColor = System.Drawing.Color.Transparent
        Me.lblAlign.TabIndex = 6
        '
        'lblVoucher
        '
        Me.lblVoucher.AutoSize = False
        Me.lblVoucher.Location = New System.Drawing.Point(452, 4)
        Me.lblVoucher.Name = "lblVoucher"
        Me.lblVoucher.Size = New System.Drawing.Size(62, 66)
        Me.lblVoucher.Text = "Voucher"
        Me.lblVoucher.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblVoucher.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblVoucher.BackColor = System.Drawing.Color.Transparent
        Me.lblVoucher.TabIndex = 7
        '
        'lblCancelCheque
        '
        Me.lblCancelCheque.AutoSize = False
        Me.lblCancelCheque.Location = New System.Drawing.Point(516, 4)
        Me.lblCancelCheque.Name = "lblCancelCheque"
        Me.lblCancelCheque.Size = New System.Drawing.Size(62, 66)
        Me.lblCancelCheque.Text = "Cheques"
        Me.lblCancelCheque.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCancelCheque.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCancelCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblCancelCheque.TabIndex = 8
        '
        'lblCancelVoucher
        '
        Me.lblCancelVoucher.AutoSize = False
        Me.lblCancelVoucher.Location = New System.Drawing.Point(580, 4)
        Me.lblCancelVoucher.Name = "lblCancelVoucher"
        Me.lblCancelVoucher.Size = New System.Drawing.Size(62, 66)
        Me.lblCancelVoucher.Text = "Vouchers"
        Me.lblCancelVoucher.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCancelVoucher.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCancelVoucher.BackColor = System.Drawing.Color.Transparent
        Me.lblCancelVoucher.TabIndex = 9
        '
        'lblEditDeposit
        '
        Me.lblEditDeposit.AutoSize = False
        Me.lblEditDeposit.Location = New System.Drawing.Point(644, 4)
        Me.lblEditDeposit.Name = "lblEditDeposit"
        Me.lblEditDeposit.Size = New System.Drawing.Size(62, 66)
        Me.lblEditDeposit.Text = "Deposits"
        Me.lblEditDeposit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblEditDeposit.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblEditDeposit.BackColor = System.Drawing.Color.Transparent
        Me.lblEditDeposit.TabIndex = 10
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = False
        Me.lblCompany.Location = New System.Drawing.Point(708, 4)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(62, 66)
        Me.lblCompany.Text = "Company"
        Me.lblCompany.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCompany.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCompany.BackColor = System.Drawing.Color.Transparent
        Me.lblCompany.TabIndex = 11
        '
        'lblEditUser
        '
        Me.lblEditUser.AutoSize = False
        Me.lblEditUser.Location = New System.Drawing.Point(772, 4)
        Me.lblEditUser.Name = "lblEditUser"
        Me.lblEditUser.Size = New System.Drawing.Size(62, 66)
        Me.lblEditUser.Text = "User"
        Me.lblEditUser.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblEditUser.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblEditUser.BackColor = System.Drawing.Color.Transparent
        Me.lblEditUser.TabIndex = 12
        '
        'lblBank
        '
        Me.lblBank.AutoSize = False
        Me.lblBank.Location = New System.Drawing.Point(836, 4)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(62, 66)
        Me.lblBank.Text = "Bank"
        Me.lblBank.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblBank.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblBank.BackColor = System.Drawing.Color.Transparent
        Me.lblBank.TabIndex = 13
        '
        'lblDefaultPrinter
        '
        Me.lblDefaultPrinter.AutoSize = False
        Me.lblDefaultPrinter.Location = New System.Drawing.Point(900, 4)
        Me.lblDefaultPrinter.Name = "lblDefaultPrinter"
        Me.lblDefaultPrinter.Size = New System.Drawing.Size(62, 66)
        Me.lblDefaultPrinter.Text = "Printer"
        Me.lblDefaultPrinter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDefaultPrinter.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblDefaultPrinter.BackColor = System.Drawing.Color.Transparent
        Me.lblDefaultPrinter.TabIndex = 14
        '
        'lblBackupDB
        '
        Me.lblBackupDB.AutoSize = False
        Me.lblBackupDB.Location = New System.Drawing.Point(964, 4)
        Me.lblBackupDB.Name = "lblBackupDB"
        Me.lblBackupDB.Size = New System.Drawing.Size(62, 66)
        Me.lblBackupDB.Text = "Backup"
        Me.lblBackupDB.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblBackupDB.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblBackupDB.BackColor = System.Drawing.Color.Transparent
        Me.lblBackupDB.TabIndex = 15
        '
        'lblAdvSearch
        '
        Me.lblAdvSearch.AutoSize = False
        Me.lblAdvSearch.Location = New System.Drawing.Point(1028, 4)
        Me.lblAdvSearch.Name = "lblAdvSearch"
        Me.lblAdvSearch.Size = New System.Drawing.Size(62, 66)
        Me.lblAdvSearch.Text = "Search"
        Me.lblAdvSearch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAdvSearch.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblAdvSearch.BackColor = System.Drawing.Color.Transparent
        Me.lblAdvSearch.TabIndex = 16
        '
        'lblSupport
        '
        Me.lblSupport.AutoSize = False
        Me.lblSupport.Location = New System.Drawing.Point(1092, 4)
        Me.lblSupport.Name = "lblSupport"
        Me.lblSupport.Size = New System.Drawing.Size(62, 66)
        Me.lblSupport.Text = "Support"
        Me.lblSupport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblSupport.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblSupport.BackColor = System.Drawing.Color.Transparent
        Me.lblSupport.TabIndex = 17
        '
        'lblErpt
        '
        Me.lblErpt.AutoSize = False
        Me.lblErpt.Location = New System.Drawing.Point(1156, 4)
        Me.lblErpt.Name = "lblErpt"
        Me.lblErpt.Size = New System.Drawing.Size(62, 66)
        Me.lblErpt.Text = "Ticket"
        Me.lblErpt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblErpt.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblErpt.BackColor = System.Drawing.Color.Transparent
        Me.lblErpt.TabIndex = 18
        '
        'lblBuyNow
        '
        Me.lblBuyNow.AutoSize = False
        Me.lblBuyNow.Location = New System.Drawing.Point(1220, 4)
        Me.lblBuyNow.Name = "lblBuyNow"
        Me.lblBuyNow.Size = New System.Drawing.Size(62, 66)
        Me.lblBuyNow.Text = "Buy Now"
        Me.lblBuyNow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblBuyNow.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblBuyNow.BackColor = System.Drawing.Color.Transparent
        Me.lblBuyNow.TabIndex = 19
        '
        'lblRegKey
        '
        Me.lblRegKey.AutoSize = False
        Me.lblRegKey.Location = New System.Drawing.Point(1284, 4)
        Me.lblRegKey.Name = "lblRegKey"
        Me.lblRegKey.Size = New System.Drawing.Size(62, 66)
        Me.lblRegKey.Text = "Register"
        Me.lblRegKey.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRegKey.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblRegKey.BackColor = System.Drawing.Color.Transparent
        Me.lblRegKey.TabIndex = 20
        '
        'lblDemo
        '
        Me.lblDemo.AutoSize = False
        Me.lblDemo.Location = New System.Drawing.Point(1348, 4)
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Size = New System.Drawing.Size(62, 66)
        Me.lblDemo.Text = "Demo"
        Me.lblDemo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDemo.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblDemo.BackColor = System.Drawing.Color.Transparent
        Me.lblDemo.TabIndex = 21
        '
        'lblExit
        '
        Me.lblExit.AutoSize = False
        Me.lblExit.Location = New System.Drawing.Point(1412, 4)
        Me.lblExit.Name = "lblExit"
        Me.lblExit.Size = New System.Drawing.Size(62, 66)
        Me.lblExit.Text = "Exit"
        Me.lblExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblExit.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lblExit.BackColor = System.Drawing.Color.Transparent
        Me.lblExit.TabIndex = 22
        '
        'RadLabel7
        '
        Me.RadLabel7.AutoSize = False
        Me.RadLabel7.Location = New System.Drawing.Point(1476, 50)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(40, 18)
        Me.RadLabel7.Text = "Exit"
        Me.RadLabel7.BackColor = System.Drawing.Color.Transparent
        '
        'lblToolTipText
        '
        Me.lblToolTipText.Controls.Add(Me.lbltooltipclose)
        Me.lblToolTipText.AutoSize = False
        Me.lblToolTipText.BackColor = System.Drawing.Color.FromArgb(255, 250, 220)
        Me.lblToolTipText.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblToolTipText.Name = "lblToolTipText"
        Me.lblToolTipText.Size = New System.Drawing.Size(1200, 24)
        Me.lblToolTipText.Text = " Information bar - Move your mouse over the icons above to get more info."
        Me.lblToolTipText.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltooltipclose
        '
        Me.lbltooltipclose.AutoSize = False
        Me.lbltooltipclose.Location = New System.Drawing.Point(0, 0)
        Me.lbltooltipclose.Name = "lbltooltipclose"
        Me.lbltooltipclose.Size = New System.Drawing.Size(20, 24)
        Me.lbltooltipclose.Text = "x"
        Me.lbltooltipclose.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbltooltipclose.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadSplitContainer1
        '
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel2)
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel1)
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel3)
        Me.RadSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer1.Name = "RadSplitContainer1"
        '
        'SplitPanel1
        '
        Me.SplitPanel1.Controls.Add(Me.lblVideoLinks)
        Me.SplitPanel1.Controls.Add(Me.lblCloseTutorial)
        Me.SplitPanel1.Controls.Add(Me.tvBankAccount)
        Me.SplitPanel1.Controls.Add(Me.lbl)
        Me.SplitPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitPanel1.Name = "SplitPanel1"
        Me.SplitPanel1.Size = New System.Drawing.Size(200, 560)
        '
        'lbl
        '
        Me.lbl.Controls.Add(Me.lblExpandBank)
        Me.lbl.Controls.Add(Me.lblCollaspeBank)
        Me.lbl.Controls.Add(Me.btnActiveBanks)
        Me.lbl.AutoSize = False
        Me.lbl.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(200, 26)
        Me.lbl.Text = "ACTIVE BANKS"
        Me.lbl.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnActiveBanks
        '
        Me.btnActiveBanks.Location = New System.Drawing.Point(0, 0)
        Me.btnActiveBanks.Name = "btnActiveBanks"
        Me.btnActiveBanks.Size = New System.Drawing.Size(26, 26)
        Me.btnActiveBanks.Text = "<<"
        Me.btnActiveBanks.Dock = System.Windows.Forms.DockStyle.Right
        '
        'lblCollaspeBank
        '
        Me.lblCollaspeBank.AutoSize = False
        Me.lblCollaspeBank.Location = New System.Drawing.Point(0, 0)
        Me.lblCollaspeBank.Name = "lblCollaspeBank"
        Me.lblCollaspeBank.Size = New System.Drawing.Size(64, 26)
        Me.lblCollaspeBank.Text = "Collapse"
        Me.lblCollaspeBank.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCollaspeBank.ForeColor = System.Drawing.Color.Blue
        Me.lblCollaspeBank.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblExpandBank
        '
        Me.lblExpandBank.AutoSize = False
        Me.lblExpandBank.Location = New System.Drawing.Point(0, 0)
        Me.lblExpandBank.Name = "lblExpandBank"
        Me.lblExpandBank.Size = New System.Drawing.Size(50, 26)
        Me.lblExpandBank.Text = "Expand"
        Me.lblExpandBank.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblExpandBank.Visible = False
        '
        'tvBankAccount
        '
        Me.tvBankAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvBankAccount.Name = "tvBankAccount"
        Me.tvBankAccount.Size = New System.Drawing.Size(200, 534)
        Me.tvBankAccount.TabIndex = 0
        '
        'lblVideoLinks
        '
        Me.lblVideoLinks.Location = New System.Drawing.Point(5, 500)
        Me.lblVideoLinks.Name = "lblVideoLinks"
        Me.lblVideoLinks.Size = New System.Drawing.Size(160, 18)
        Me.lblVideoLinks.Text = "Watch the video tutorials"
        Me.lblVideoLinks.ForeColor = System.Drawing.Color.Blue
        '
        'lblCloseTutorial
        '
        Me.lblCloseTutorial.Location = New System.Drawing.Point(170, 500)
        Me.lblCloseTutorial.Name = "lblCloseTutorial"
        Me.lblCloseTutorial.Size = New System.Drawing.Size(16, 18)
        Me.lblCloseTutorial.Text = "x"
        Me.lblCloseTutorial.ForeColor = System.Drawing.Color.Red
        '
        'lblsp1
        '
        Me.lblsp1.AutoSize = False
        Me.lblsp1.Location = New System.Drawing.Point(0, 0)
        Me.lblsp1.Name = "lblsp1"
        Me.lblsp1.Size = New System.Drawing.Size(25, 560)
        Me.lblsp1.Text = ""
        Me.lblsp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblsp1.Visible = False
        '
        'SplitPanel2
        '
        Me.SplitPanel2.Controls.Add(Me.lnklblVideo)
        Me.SplitPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitPanel2.Name = "SplitPanel2"
        Me.SplitPanel2.Size = New System.Drawing.Size(820, 560)
        '
        'lnklblVideo
        '
        Me.lnklblVideo.AutoSize = True
        Me.lnklblVideo.Location = New System.Drawing.Point(20, 20)
        Me.lnklblVideo.Name = "lnklblVideo"
        Me.lnklblVideo.Size = New System.Drawing.Size(300, 18)
        Me.lnklblVideo.Text = "Preview the cheque printing video"
        '
        'SplitPanel3
        '
        Me.SplitPanel3.Controls.Add(Me.lblExpandStatistic)
        Me.SplitPanel3.Controls.Add(Me.lblCollepseStatistic)
        Me.SplitPanel3.Controls.Add(Me.btnStatistic)
        Me.SplitPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.SplitPanel3.Name = "SplitPanel3"
        Me.SplitPanel3.Size = New System.Drawing.Size(180, 560)
        '
        'btnStatistic
        '
        Me.btnStatistic.Location = New System.Drawing.Point(0, 0)
        Me.btnStatistic.Name = "btnStatistic"
        Me.btnStatistic.Size = New System.Drawing.Size(180, 26)
        Me.btnStatistic.Text = "STATISTICS  >>"
        Me.btnStatistic.Dock = System.Windows.Forms.DockStyle.Top
        '
        'lblCollepseStatistic
        '
        Me.lblCollepseStatistic.AutoSize = False
        Me.lblCollepseStatistic.Location = New System.Drawing.Point(0, 0)
        Me.lblCollepseStatistic.Name = "lblCollepseStatistic"
        Me.lblCollepseStatistic.Size = New System.Drawing.Size(180, 18)
        Me.lblCollepseStatistic.Text = "Collapse"
        Me.lblCollepseStatistic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCollepseStatistic.ForeColor = System.Drawing.Color.Blue
        '
        'lblExpandStatistic
        '
        Me.lblExpandStatistic.AutoSize = False
        Me.lblExpandStatistic.Location = New System.Drawing.Point(0, 0)
        Me.lblExpandStatistic.Name = "lblExpandStatistic"
        Me.lblExpandStatistic.Size = New System.Drawing.Size(180, 18)
        Me.lblExpandStatistic.Text = "Expand"
        Me.lblExpandStatistic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblExpandStatistic.Visible = False
        '
        'lblsp3
        '
        Me.lblsp3.AutoSize = False
        Me.lblsp3.Location = New System.Drawing.Point(0, 0)
        Me.lblsp3.Name = "lblsp3"
        Me.lblsp3.Size = New System.Drawing.Size(25, 560)
        Me.lblsp3.Text = ""
        Me.lblsp3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblsp3.Visible = False
        '
        'radMainForm
        '
        Me.radMainForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radMainForm.Name = "radMainForm"
        CType(Me.radMainForm.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ShowItemCloseButton = True
        '
        'pic1
        '
        Me.pic1.Image = Global.My.Resources.Resources.demo
        Me.pic1.Name = "pic1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FrmMainForm
        '
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Controls.Add(Me.PEdition)
        Me.Controls.Add(Me.pViewMode)
        Me.Controls.Add(Me.RadSplitContainer1)
        Me.Controls.Add(Me.lblToolTipText)
        Me.Controls.Add(Me.RadScrollablePanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.mnuMain)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "FrmMainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ValmeRex"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompany As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPayee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddPayeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditPayeeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportPayeeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddCustomerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCustomerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportCustomerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeposit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddDepositTypeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddDepositDetailToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditDepositToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepositWithReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportDepositDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVoucher As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddWithdrawalTypeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddWithdwlDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VoucherSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemListToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheque As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditChequeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintLastChequeToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchPrintingToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequeTemplateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BankReconciliationToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankReconciliationToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankwiseReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DepositReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PostDatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayeeWiseReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ACReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequeBookReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesTaxReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithdrawalVoucherReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaintenance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageACCategoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageACCodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmountFormatToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupPrinterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DBBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetDatabaseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeDBConnectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepositReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoucherReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents prepayment_menuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherSettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowTooltipsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowTutorialLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestFontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestAmountWordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChineseSimplifiedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutValmeRexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TechnicalQuestionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineFeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LikeInFBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChequePrintingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TourBatchPrintingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequeVoucherPrintingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslblCompany As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslblUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslblLanguage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblEdition As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PEdition As Telerik.WinControls.UI.RadPanel
    Friend WithEvents LabelEdition As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlEdition As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents pViewMode As Telerik.WinControls.UI.RadPanel
    Friend WithEvents lblSwitchMode As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents lbl As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnActiveBanks As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblCollaspeBank As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblExpandBank As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCloseTutorial As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lnklblVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCollepseStatistic As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblExpandStatistic As Telerik.WinControls.UI.RadLabel
End Class
End Namespace
