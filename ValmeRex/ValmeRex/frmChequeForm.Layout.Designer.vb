Namespace ValmeRex
Partial Class frmChequeForm
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents pLayout As System.Windows.Forms.Panel
    Friend WithEvents lblDigitalSignature As System.Windows.Forms.PictureBox
    Friend WithEvents lblY3 As System.Windows.Forms.Label
    Friend WithEvents lblY4 As System.Windows.Forms.Label
    Friend WithEvents lblM3 As System.Windows.Forms.Label
    Friend WithEvents lblSeparator2 As System.Windows.Forms.Label
    Friend WithEvents lblSeparator1 As System.Windows.Forms.Label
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
    Friend WithEvents rdoDateFormat3 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents gOrientation As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents rdoLandscape As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoPotriat As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDateFormat2 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDateFormat1 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDefaultDate As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents tPreference As System.Windows.Forms.TabPage
    Friend WithEvents chkShowGrid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoNone As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDash As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoSlash As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDot As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents chkShowACPayeeOnly As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkAuthSignatory As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkstarAmountinWords As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkstarAmount As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkprintAllCapt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkstarPayee As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents gChqImage As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents btnSelectImage As Telerik.WinControls.UI.RadButton
    Friend WithEvents UCHeight As NumericControl
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents lblRight As System.Windows.Forms.Label
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBottom As System.Windows.Forms.Label
    Friend WithEvents UCWidth As NumericControl
    Friend WithEvents gFont As Telerik.WinControls.UI.RadGroupBox
End Class
End Namespace
