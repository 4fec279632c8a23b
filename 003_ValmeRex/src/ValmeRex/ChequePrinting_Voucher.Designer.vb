Namespace ValmeRex
Partial Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents pVoucher As Telerik.WinControls.UI.RadPanel
    Friend WithEvents gvVoucher As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pVou As Telerik.WinControls.UI.RadPanel
    Friend WithEvents UCVoucherNo As ValmeRex.NumericControl
    Friend WithEvents dtpDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCChequeNo As ValmeRex.NumericControl
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblChqNo As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoDatabase As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoNew As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents ddlPayee As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPayee As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents pPrintingPreference As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents pLayout As System.Windows.Forms.Panel
    Friend WithEvents lblLine As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAuthorizedPerson As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblACPay As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblAmountWord2 As System.Windows.Forms.Label
    Friend WithEvents lblAmountWord1 As System.Windows.Forms.Label
    Friend WithEvents lblY1 As System.Windows.Forms.Label
    Friend WithEvents lblY2 As System.Windows.Forms.Label
    Friend WithEvents lblD2 As System.Windows.Forms.Label
    Friend WithEvents lblM1 As System.Windows.Forms.Label
    Friend WithEvents lblM2 As System.Windows.Forms.Label
    Friend WithEvents lblD1 As System.Windows.Forms.Label
    Friend WithEvents lblRecipient As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoBearer As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoCross As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chkAuthPerson As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents ddlChequeBook As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblChqBook As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkLine As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents pChequeMode As System.Windows.Forms.Panel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSavePrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSeparator2 As System.Windows.Forms.Label
    Friend WithEvents lblSeparator1 As System.Windows.Forms.Label
    Friend WithEvents lblY3 As System.Windows.Forms.Label
    Friend WithEvents lblY4 As System.Windows.Forms.Label
    Friend WithEvents lblM3 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalSignature As System.Windows.Forms.PictureBox
    Friend WithEvents btnVItem As Telerik.WinControls.UI.RadButton
End Class
End Namespace
