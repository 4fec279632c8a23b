Namespace ValmeRex
Partial Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents lblSeparator1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoNone As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDash As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoSlash As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDot As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPreview As Telerik.WinControls.UI.RadButton
    Friend WithEvents lnkDownloadVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents btnExportAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnImport As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkShowGrid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnNewBottomRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewBottomLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewCenterRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewCenterLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewTopRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewTopLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents lblRight As System.Windows.Forms.Label
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents lblBottom As System.Windows.Forms.Label
    Friend WithEvents lblTop As System.Windows.Forms.Label
    Friend WithEvents btnNewBottom As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewTop As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewRight As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewLeft As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblQuickAlign As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents groupbox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDateFormat3 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDateFormat2 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDateFormat1 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDefaultDate As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents lblY3 As System.Windows.Forms.Label
    Friend WithEvents lblY4 As System.Windows.Forms.Label
    Friend WithEvents lblM3 As System.Windows.Forms.Label
    Friend WithEvents rdoDefaultFormat As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents btnSignUpload As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkuploadsign As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents lblDigitalSignature As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CS As System.Windows.Forms.Label
    Friend WithEvents fm As System.Windows.Forms.Label
End Class
End Namespace
