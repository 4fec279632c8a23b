Namespace GUI
Partial Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportCustomerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeposit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddDepositTypeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddDepositDetailToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportDepositDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWithdrawal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddWithdrawalTypeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddWithdwlDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBankRecon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankReconciliationToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankReconciliationToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankwiseReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DepositReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PostDatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayeeWiseReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaintenance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintLastChequeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchPrintingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ManageACCategoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageACCodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AquaTheme1 As Telerik.WinControls.Themes.AquaTheme
    Friend WithEvents Office2010BlueTheme1 As Telerik.WinControls.Themes.Office2010BlueTheme
    Friend WithEvents Windows7Theme1 As Telerik.WinControls.Themes.Windows7Theme
    Friend WithEvents object_104a23f9_0347_4578_b36d_0b9ee9dbe5a4 As Telerik.WinControls.RootRadElement
    Friend WithEvents lblCompany As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepositWithReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAlign As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBank As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEditUser As Telerik.WinControls.UI.RadLabel
    Friend WithEvents AmountFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
