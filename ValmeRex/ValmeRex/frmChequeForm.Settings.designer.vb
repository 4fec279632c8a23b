Namespace ValmeRex
Partial Class frmChequeForm
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RadDropDownButton1 As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents mnuAll As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuRecipient As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAmt As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAmountinWords As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuDate As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuCompany As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAuthPerson As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents lblTop As System.Windows.Forms.Label
    Friend WithEvents btnNewBottom As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnExportAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPreview As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnEdit As Telerik.WinControls.UI.RadButton
    Friend WithEvents lnkDownloadVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents pGrid As Telerik.WinControls.UI.RadPanel
    Friend WithEvents rdoDefaultFormat As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents btnImport As Telerik.WinControls.UI.RadButton
    Friend WithEvents objopendialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gSelectBank As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents btnNewLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewTopLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSignUpload As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblQuickAlign As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnNewTopRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewBottomRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewTop As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewCenterLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewBottomLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewCenterRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents chkuploadsign As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents tGeneralSetting As System.Windows.Forms.TabPage
    Friend WithEvents tbSetting As System.Windows.Forms.TabControl
    Friend WithEvents CustomRuler1 As ValmeRex.CustomRuler
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Public WithEvents ddlBank As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
End Namespace
