Namespace ValmeRex
Partial Class ChequePrinting
    Inherits System.Windows.Forms.UserControl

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
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents pPrintingPreference As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents LabelDesc As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtpDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoBearer As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoCross As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCAmount As NumericControl
    Friend WithEvents lblChqNo As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblChqAmount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoNew As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDatabase As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtDescription As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtPayee As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents chkAuthPerson As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents ddlChequeBook As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblChqBook As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents UCChequeNo As NumericControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkLine As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents pChequeMode As System.Windows.Forms.Panel
    Friend WithEvents object_80fef6f0_c456_4255_b3ca_d47b3bf537f3 As Telerik.WinControls.RootRadElement
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSavePrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pStep1 As System.Windows.Forms.PictureBox
    Friend WithEvents pStep4 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblpicPayee As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblpicDate As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblpicAmtWords As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblpicChqAmt As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblpicReady As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents pStep2 As System.Windows.Forms.PictureBox
End Class
End Namespace
