Namespace GUI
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
    Friend WithEvents tQuickAlign As System.Windows.Forms.TabPage
    Friend WithEvents tPreference As System.Windows.Forms.TabPage
    Friend WithEvents gFont As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents objopendialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents gSelectBank As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents gGrid As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents chksnaptogrid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkShowGrid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents mnuAll As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuRecipient As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAmountinWords As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuDate As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAmt As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents pGrid As Telerik.WinControls.UI.RadPanel
    Friend WithEvents CustomRuler1 As GUI.CustomRuler
    Friend WithEvents gOrientation As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents rdoLandscape As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoPotriat As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents btnImport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnExportAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnEdit As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblShow As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlBank As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents chkstarAmountinWords As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents EllipseShape1 As Telerik.WinControls.EllipseShape
    Friend WithEvents chkstarAmount As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkprintAllCapt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkstarPayee As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnBottonR As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBottomC As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBottomL As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCenterR As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCenterL As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTopR As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTopC As Telerik.WinControls.UI.RadButton

End Class
End Namespace
