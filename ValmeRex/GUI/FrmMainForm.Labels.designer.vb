Namespace GUI
Partial Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents ACReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequeBookReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChineseSimplifiedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRegKey As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBuyNow As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblErpt As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSupport As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBackupDB As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEditDeposit As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCancelVoucher As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCancelCheque As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBatch As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblWithdrawal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblDeposit As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRecon As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblDefaultPrinter As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblVoucher As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCust As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPayee As Telerik.WinControls.UI.RadLabel
    Friend WithEvents SplitPanel3 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents lblBI As Telerik.WinControls.UI.RadLabel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents lblToolTipText As Telerik.WinControls.UI.RadLabel
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents tvBankAccount As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents lblActiveBanks As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents pNotes As Telerik.WinControls.UI.RadPanel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslblCompany As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslblLanguage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslblUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblExit As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents mnuVoucher As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoucherSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutValmeRexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TechnicalQuestionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineFeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TestAmountWordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
