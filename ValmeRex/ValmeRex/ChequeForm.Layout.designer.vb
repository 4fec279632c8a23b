Namespace ValmeRex
Partial Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents pLayout As System.Windows.Forms.Panel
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
    Friend WithEvents btnSelectImage As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadDropDownButton1 As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents tbSetting As System.Windows.Forms.TabControl
    Friend WithEvents tGeneralSetting As System.Windows.Forms.TabPage
    Friend WithEvents gChqImage As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents tPreference As System.Windows.Forms.TabPage
    Friend WithEvents gFont As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents objopendialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents gSelectBank As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents mnuAll As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuRecipient As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAmountinWords As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuDate As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAmt As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents pGrid As Telerik.WinControls.UI.RadPanel
    Friend WithEvents CustomRuler1 As CustomRuler
    Friend WithEvents gOrientation As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents rdoLandscape As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoPotriat As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents btnEdit As Telerik.WinControls.UI.RadButton
    Friend WithEvents ddlBank As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents chkstarAmountinWords As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkstarAmount As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkprintAllCapt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkstarPayee As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents lblAuthorizedPerson As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblLine As Telerik.WinControls.UI.RadLabel
    Friend WithEvents mnuCompany As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAuthPerson As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCHeight As NumericControl
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCWidth As NumericControl
    Friend WithEvents chkAuthSignatory As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkShowACPayeeOnly As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents lblSeparator2 As System.Windows.Forms.Label
End Class
End Namespace
