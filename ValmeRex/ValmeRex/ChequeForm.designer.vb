Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChequeForm))
        Me.pLayout = New System.Windows.Forms.Panel()
        Me.CS = New System.Windows.Forms.Label()
        Me.fm = New System.Windows.Forms.Label()
        Me.lblDigitalSignature = New System.Windows.Forms.PictureBox()
        Me.lblY3 = New System.Windows.Forms.Label()
        Me.lblY4 = New System.Windows.Forms.Label()
        Me.lblM3 = New System.Windows.Forms.Label()
        Me.lblSeparator2 = New System.Windows.Forms.Label()
        Me.lblSeparator1 = New System.Windows.Forms.Label()
        Me.lblLine = New Telerik.WinControls.UI.RadLabel()
        Me.lblAuthorizedPerson = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblACPay = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblAmountWord2 = New System.Windows.Forms.Label()
        Me.lblAmountWord1 = New System.Windows.Forms.Label()
        Me.lblY1 = New System.Windows.Forms.Label()
        Me.lblY2 = New System.Windows.Forms.Label()
        Me.lblD2 = New System.Windows.Forms.Label()
        Me.lblM1 = New System.Windows.Forms.Label()
        Me.lblM2 = New System.Windows.Forms.Label()
        Me.lblD1 = New System.Windows.Forms.Label()
        Me.lblRecipient = New System.Windows.Forms.Label()
        Me.btnSelectImage = New Telerik.WinControls.UI.RadButton()
        Me.RadDropDownButton1 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.mnuAll = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuRecipient = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuAmt = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuAmountinWords = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuDate = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuCompany = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuAuthPerson = New Telerik.WinControls.UI.RadMenuItem()
        Me.tbSetting = New System.Windows.Forms.TabControl()
        Me.tGeneralSetting = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSignUpload = New Telerik.WinControls.UI.RadButton()
        Me.chkuploadsign = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadGroupBox3 = New Telerik.WinControls.UI.RadGroupBox()
        Me.btnNewTopLeft = New Telerik.WinControls.UI.RadButton()
        Me.lblQuickAlign = New Telerik.WinControls.UI.RadLabel()
        Me.btnNewTopRight = New Telerik.WinControls.UI.RadButton()
        Me.btnNewBottomRight = New Telerik.WinControls.UI.RadButton()
        Me.btnNewCenterLeft = New Telerik.WinControls.UI.RadButton()
        Me.btnNewBottomLeft = New Telerik.WinControls.UI.RadButton()
        Me.btnNewCenterRight = New Telerik.WinControls.UI.RadButton()
        Me.RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox()
        Me.lblRight = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.lblBottom = New System.Windows.Forms.Label()
        Me.lblTop = New System.Windows.Forms.Label()
        Me.btnNewBottom = New Telerik.WinControls.UI.RadButton()
        Me.btnNewTop = New Telerik.WinControls.UI.RadButton()
        Me.btnNewRight = New Telerik.WinControls.UI.RadButton()
        Me.btnNewLeft = New Telerik.WinControls.UI.RadButton()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.UCHeight = New NumericControl()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.UCWidth = New NumericControl()
        Me.gOrientation = New Telerik.WinControls.UI.RadGroupBox()
        Me.rdoLandscape = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoPotriat = New Telerik.WinControls.UI.RadRadioButton()
        Me.gFont = New Telerik.WinControls.UI.RadGroupBox()
        Me.gChqImage = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.tPreference = New System.Windows.Forms.TabPage()
        Me.groupbox2 = New System.Windows.Forms.GroupBox()
        Me.rdoDateFormat4 = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDateFormat3 = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDateFormat2 = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDateFormat1 = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDefaultDate = New Telerik.WinControls.UI.RadRadioButton()
        Me.chkShowGrid = New Telerik.WinControls.UI.RadCheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoNone = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDash = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoSlash = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDot = New Telerik.WinControls.UI.RadRadioButton()
        Me.chkShowACPayeeOnly = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkAuthSignatory = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkCompany = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkstarAmountinWords = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkstarAmount = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkprintAllCapt = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkstarPayee = New Telerik.WinControls.UI.RadCheckBox()
        Me.objopendialog = New System.Windows.Forms.OpenFileDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.gSelectBank = New Telerik.WinControls.UI.RadGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExportAll = New Telerik.WinControls.UI.RadButton()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.btnImport = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnPreview = New Telerik.WinControls.UI.RadButton()
        Me.ddlBank = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnEdit = New Telerik.WinControls.UI.RadButton()
        Me.pGrid = New Telerik.WinControls.UI.RadPanel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lnkDownloadVideo = New System.Windows.Forms.LinkLabel()
        Me.lnklblVideo = New System.Windows.Forms.LinkLabel()
        Me.rdoDefaultFormat = New Telerik.WinControls.UI.RadRadioButton()
        Me.CustomRuler1 = New CustomRuler()
        Me.pLayout.SuspendLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelectImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSetting.SuspendLayout()
        Me.tGeneralSetting.SuspendLayout()
        CType(Me.btnSignUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkuploadsign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox3.SuspendLayout()
        CType(Me.btnNewTopLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQuickAlign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewTopRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewBottomRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewCenterLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewBottomLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewCenterRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox2.SuspendLayout()
        CType(Me.btnNewBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gOrientation.SuspendLayout()
        CType(Me.rdoLandscape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoPotriat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gFont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gFont.SuspendLayout()
        CType(Me.gChqImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gChqImage.SuspendLayout()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tPreference.SuspendLayout()
        Me.groupbox2.SuspendLayout()
        CType(Me.rdoDateFormat4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDateFormat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDateFormat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDateFormat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDefaultDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.rdoNone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoSlash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowACPayeeOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAuthSignatory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkstarAmountinWords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkstarAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkprintAllCapt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkstarPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gSelectBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gSelectBank.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.btnExportAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGrid.SuspendLayout()
        CType(Me.rdoDefaultFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pLayout
        '
        resources.ApplyResources(Me.pLayout, "pLayout")
        Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLayout.Controls.Add(Me.CS)
        Me.pLayout.Controls.Add(Me.fm)
        Me.pLayout.Controls.Add(Me.lblDigitalSignature)
        Me.pLayout.Controls.Add(Me.lblY3)
        Me.pLayout.Controls.Add(Me.lblY4)
        Me.pLayout.Controls.Add(Me.lblM3)
        Me.pLayout.Controls.Add(Me.lblSeparator2)
        Me.pLayout.Controls.Add(Me.lblSeparator1)
        Me.pLayout.Controls.Add(Me.lblLine)
        Me.pLayout.Controls.Add(Me.lblAuthorizedPerson)
        Me.pLayout.Controls.Add(Me.lblCompany)
        Me.pLayout.Controls.Add(Me.lblACPay)
        Me.pLayout.Controls.Add(Me.lblAmount)
        Me.pLayout.Controls.Add(Me.lblAmountWord2)
        Me.pLayout.Controls.Add(Me.lblAmountWord1)
        Me.pLayout.Controls.Add(Me.lblY1)
        Me.pLayout.Controls.Add(Me.lblY2)
        Me.pLayout.Controls.Add(Me.lblD2)
        Me.pLayout.Controls.Add(Me.lblM1)
        Me.pLayout.Controls.Add(Me.lblM2)
        Me.pLayout.Controls.Add(Me.lblD1)
        Me.pLayout.Controls.Add(Me.lblRecipient)
        Me.pLayout.Name = "pLayout"
        '
        'CS
        '
        Me.CS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.CS, "CS")
        Me.CS.Name = "CS"
        '
        'fm
        '
        Me.fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.fm, "fm")
        Me.fm.Name = "fm"
        '
        'lblDigitalSignature
        '
        Me.lblDigitalSignature.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblDigitalSignature, "lblDigitalSignature")
        Me.lblDigitalSignature.Name = "lblDigitalSignature"
        Me.lblDigitalSignature.TabStop = False
        '
        'lblY3
        '
        Me.lblY3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblY3, "lblY3")
        Me.lblY3.Name = "lblY3"
        '
        'lblY4
        '
        Me.lblY4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblY4, "lblY4")
        Me.lblY4.Name = "lblY4"
        '
        'lblM3
        '
        Me.lblM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblM3, "lblM3")
        Me.lblM3.Name = "lblM3"
        '
        'lblSeparator2
        '
        Me.lblSeparator2.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSeparator2, "lblSeparator2")
        Me.lblSeparator2.Name = "lblSeparator2"
        '
        'lblSeparator1
        '
        Me.lblSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSeparator1, "lblSeparator1")
        Me.lblSeparator1.Name = "lblSeparator1"
        '
        'lblLine
        '
        resources.ApplyResources(Me.lblLine, "lblLine")
        Me.lblLine.BackColor = System.Drawing.Color.Black
        Me.lblLine.Name = "lblLine"
        '
        '
        '
        Me.lblLine.RootElement.AccessibleDescription = resources.GetString("lblLine.RootElement.AccessibleDescription")
        Me.lblLine.RootElement.AccessibleName = resources.GetString("lblLine.RootElement.AccessibleName")
        Me.lblLine.RootElement.Alignment = CType(resources.GetObject("lblLine.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblLine.RootElement.AngleTransform = CType(resources.GetObject("lblLine.RootElement.AngleTransform"), Single)
        Me.lblLine.RootElement.FlipText = CType(resources.GetObject("lblLine.RootElement.FlipText"), Boolean)
        Me.lblLine.RootElement.Margin = CType(resources.GetObject("lblLine.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblLine.RootElement.Padding = CType(resources.GetObject("lblLine.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblLine.RootElement.Text = resources.GetString("lblLine.RootElement.Text")
        Me.lblLine.RootElement.TextOrientation = CType(resources.GetObject("lblLine.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'lblAuthorizedPerson
        '
        Me.lblAuthorizedPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAuthorizedPerson, "lblAuthorizedPerson")
        Me.lblAuthorizedPerson.Name = "lblAuthorizedPerson"
        '
        'lblCompany
        '
        Me.lblCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.Name = "lblCompany"
        '
        'lblACPay
        '
        resources.ApplyResources(Me.lblACPay, "lblACPay")
        Me.lblACPay.BackColor = System.Drawing.Color.Transparent
        Me.lblACPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblACPay.ForeColor = System.Drawing.Color.Red
        Me.lblACPay.Name = "lblACPay"
        '
        'lblAmount
        '
        Me.lblAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAmount, "lblAmount")
        Me.lblAmount.Name = "lblAmount"
        '
        'lblAmountWord2
        '
        Me.lblAmountWord2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAmountWord2, "lblAmountWord2")
        Me.lblAmountWord2.Name = "lblAmountWord2"
        '
        'lblAmountWord1
        '
        Me.lblAmountWord1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAmountWord1, "lblAmountWord1")
        Me.lblAmountWord1.Name = "lblAmountWord1"
        '
        'lblY1
        '
        Me.lblY1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblY1, "lblY1")
        Me.lblY1.Name = "lblY1"
        '
        'lblY2
        '
        Me.lblY2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblY2, "lblY2")
        Me.lblY2.Name = "lblY2"
        '
        'lblD2
        '
        Me.lblD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblD2, "lblD2")
        Me.lblD2.Name = "lblD2"
        '
        'lblM1
        '
        Me.lblM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblM1, "lblM1")
        Me.lblM1.Name = "lblM1"
        '
        'lblM2
        '
        Me.lblM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblM2, "lblM2")
        Me.lblM2.Name = "lblM2"
        '
        'lblD1
        '
        Me.lblD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblD1, "lblD1")
        Me.lblD1.Name = "lblD1"
        '
        'lblRecipient
        '
        Me.lblRecipient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRecipient, "lblRecipient")
        Me.lblRecipient.Name = "lblRecipient"
        '
        'btnSelectImage
        '
        resources.ApplyResources(Me.btnSelectImage, "btnSelectImage")
        Me.btnSelectImage.Name = "btnSelectImage"
        '
        '
        '
        Me.btnSelectImage.RootElement.AccessibleDescription = resources.GetString("btnSelectImage.RootElement.AccessibleDescription")
        Me.btnSelectImage.RootElement.AccessibleName = resources.GetString("btnSelectImage.RootElement.AccessibleName")
        Me.btnSelectImage.RootElement.Alignment = CType(resources.GetObject("btnSelectImage.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSelectImage.RootElement.AngleTransform = CType(resources.GetObject("btnSelectImage.RootElement.AngleTransform"), Single)
        Me.btnSelectImage.RootElement.FlipText = CType(resources.GetObject("btnSelectImage.RootElement.FlipText"), Boolean)
        Me.btnSelectImage.RootElement.Margin = CType(resources.GetObject("btnSelectImage.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSelectImage.RootElement.Padding = CType(resources.GetObject("btnSelectImage.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSelectImage.RootElement.Text = resources.GetString("btnSelectImage.RootElement.Text")
        Me.btnSelectImage.RootElement.TextOrientation = CType(resources.GetObject("btnSelectImage.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSelectImage.TabStop = False
        '
        'RadDropDownButton1
        '
        resources.ApplyResources(Me.RadDropDownButton1, "RadDropDownButton1")
        Me.RadDropDownButton1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuAll, Me.mnuRecipient, Me.mnuAmt, Me.mnuAmountinWords, Me.mnuDate, Me.mnuCompany, Me.mnuAuthPerson})
        Me.RadDropDownButton1.Name = "RadDropDownButton1"
        '
        '
        '
        Me.RadDropDownButton1.RootElement.AccessibleDescription = resources.GetString("RadDropDownButton1.RootElement.AccessibleDescription")
        Me.RadDropDownButton1.RootElement.AccessibleName = resources.GetString("RadDropDownButton1.RootElement.AccessibleName")
        Me.RadDropDownButton1.RootElement.Alignment = CType(resources.GetObject("RadDropDownButton1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadDropDownButton1.RootElement.AngleTransform = CType(resources.GetObject("RadDropDownButton1.RootElement.AngleTransform"), Single)
        Me.RadDropDownButton1.RootElement.FlipText = CType(resources.GetObject("RadDropDownButton1.RootElement.FlipText"), Boolean)
        Me.RadDropDownButton1.RootElement.Margin = CType(resources.GetObject("RadDropDownButton1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadDropDownButton1.RootElement.Padding = CType(resources.GetObject("RadDropDownButton1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadDropDownButton1.RootElement.Text = resources.GetString("RadDropDownButton1.RootElement.Text")
        Me.RadDropDownButton1.RootElement.TextOrientation = CType(resources.GetObject("RadDropDownButton1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'mnuAll
        '
        resources.ApplyResources(Me.mnuAll, "mnuAll")
        Me.mnuAll.Name = "mnuAll"
        Me.mnuAll.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuRecipient
        '
        resources.ApplyResources(Me.mnuRecipient, "mnuRecipient")
        Me.mnuRecipient.Name = "mnuRecipient"
        Me.mnuRecipient.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuAmt
        '
        resources.ApplyResources(Me.mnuAmt, "mnuAmt")
        Me.mnuAmt.Name = "mnuAmt"
        Me.mnuAmt.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuAmountinWords
        '
        resources.ApplyResources(Me.mnuAmountinWords, "mnuAmountinWords")
        Me.mnuAmountinWords.Name = "mnuAmountinWords"
        Me.mnuAmountinWords.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuDate
        '
        resources.ApplyResources(Me.mnuDate, "mnuDate")
        Me.mnuDate.Name = "mnuDate"
        Me.mnuDate.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuCompany
        '
        resources.ApplyResources(Me.mnuCompany, "mnuCompany")
        Me.mnuCompany.Name = "mnuCompany"
        Me.mnuCompany.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuAuthPerson
        '
        resources.ApplyResources(Me.mnuAuthPerson, "mnuAuthPerson")
        Me.mnuAuthPerson.Name = "mnuAuthPerson"
        Me.mnuAuthPerson.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'tbSetting
        '
        Me.tbSetting.Controls.Add(Me.tGeneralSetting)
        Me.tbSetting.Controls.Add(Me.tPreference)
        Me.tbSetting.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        resources.ApplyResources(Me.tbSetting, "tbSetting")
        Me.tbSetting.Name = "tbSetting"
        Me.tbSetting.SelectedIndex = 0
        '
        'tGeneralSetting
        '
        Me.tGeneralSetting.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tGeneralSetting, "tGeneralSetting")
        Me.tGeneralSetting.Controls.Add(Me.Label2)
        Me.tGeneralSetting.Controls.Add(Me.Label1)
        Me.tGeneralSetting.Controls.Add(Me.btnSignUpload)
        Me.tGeneralSetting.Controls.Add(Me.chkuploadsign)
        Me.tGeneralSetting.Controls.Add(Me.RadGroupBox3)
        Me.tGeneralSetting.Controls.Add(Me.RadGroupBox2)
        Me.tGeneralSetting.Controls.Add(Me.RadGroupBox1)
        Me.tGeneralSetting.Controls.Add(Me.gOrientation)
        Me.tGeneralSetting.Controls.Add(Me.gFont)
        Me.tGeneralSetting.Controls.Add(Me.gChqImage)
        Me.tGeneralSetting.ForeColor = System.Drawing.Color.Blue
        Me.tGeneralSetting.Name = "tGeneralSetting"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnSignUpload
        '
        resources.ApplyResources(Me.btnSignUpload, "btnSignUpload")
        Me.btnSignUpload.Name = "btnSignUpload"
        '
        '
        '
        Me.btnSignUpload.RootElement.AccessibleDescription = resources.GetString("btnSignUpload.RootElement.AccessibleDescription")
        Me.btnSignUpload.RootElement.AccessibleName = resources.GetString("btnSignUpload.RootElement.AccessibleName")
        Me.btnSignUpload.RootElement.Alignment = CType(resources.GetObject("btnSignUpload.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSignUpload.RootElement.AngleTransform = CType(resources.GetObject("btnSignUpload.RootElement.AngleTransform"), Single)
        Me.btnSignUpload.RootElement.FlipText = CType(resources.GetObject("btnSignUpload.RootElement.FlipText"), Boolean)
        Me.btnSignUpload.RootElement.Margin = CType(resources.GetObject("btnSignUpload.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSignUpload.RootElement.Padding = CType(resources.GetObject("btnSignUpload.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSignUpload.RootElement.Text = resources.GetString("btnSignUpload.RootElement.Text")
        Me.btnSignUpload.RootElement.TextOrientation = CType(resources.GetObject("btnSignUpload.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'chkuploadsign
        '
        resources.ApplyResources(Me.chkuploadsign, "chkuploadsign")
        Me.chkuploadsign.Name = "chkuploadsign"
        '
        'RadGroupBox3
        '
        Me.RadGroupBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox3.Controls.Add(Me.btnNewTopLeft)
        Me.RadGroupBox3.Controls.Add(Me.lblQuickAlign)
        Me.RadGroupBox3.Controls.Add(Me.btnNewTopRight)
        Me.RadGroupBox3.Controls.Add(Me.btnNewBottomRight)
        Me.RadGroupBox3.Controls.Add(Me.btnNewCenterLeft)
        Me.RadGroupBox3.Controls.Add(Me.btnNewBottomLeft)
        Me.RadGroupBox3.Controls.Add(Me.btnNewCenterRight)
        resources.ApplyResources(Me.RadGroupBox3, "RadGroupBox3")
        Me.RadGroupBox3.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox3.Name = "RadGroupBox3"
        '
        '
        '
        Me.RadGroupBox3.RootElement.AccessibleDescription = resources.GetString("RadGroupBox3.RootElement.AccessibleDescription")
        Me.RadGroupBox3.RootElement.AccessibleName = resources.GetString("RadGroupBox3.RootElement.AccessibleName")
        Me.RadGroupBox3.RootElement.Alignment = CType(resources.GetObject("RadGroupBox3.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadGroupBox3.RootElement.AngleTransform = CType(resources.GetObject("RadGroupBox3.RootElement.AngleTransform"), Single)
        Me.RadGroupBox3.RootElement.FlipText = CType(resources.GetObject("RadGroupBox3.RootElement.FlipText"), Boolean)
        Me.RadGroupBox3.RootElement.Margin = CType(resources.GetObject("RadGroupBox3.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadGroupBox3.RootElement.Padding = CType(resources.GetObject("RadGroupBox3.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadGroupBox3.RootElement.Text = resources.GetString("RadGroupBox3.RootElement.Text")
        Me.RadGroupBox3.RootElement.TextOrientation = CType(resources.GetObject("RadGroupBox3.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewTopLeft
        '
        Me.btnNewTopLeft.BackColor = System.Drawing.Color.Transparent
        Me.btnNewTopLeft.ForeColor = System.Drawing.Color.Tan
        resources.ApplyResources(Me.btnNewTopLeft, "btnNewTopLeft")
        Me.btnNewTopLeft.Name = "btnNewTopLeft"
        '
        '
        '
        Me.btnNewTopLeft.RootElement.AccessibleDescription = resources.GetString("btnNewTopLeft.RootElement.AccessibleDescription")
        Me.btnNewTopLeft.RootElement.AccessibleName = resources.GetString("btnNewTopLeft.RootElement.AccessibleName")
        Me.btnNewTopLeft.RootElement.Alignment = CType(resources.GetObject("btnNewTopLeft.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewTopLeft.RootElement.AngleTransform = CType(resources.GetObject("btnNewTopLeft.RootElement.AngleTransform"), Single)
        Me.btnNewTopLeft.RootElement.FlipText = CType(resources.GetObject("btnNewTopLeft.RootElement.FlipText"), Boolean)
        Me.btnNewTopLeft.RootElement.Margin = CType(resources.GetObject("btnNewTopLeft.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewTopLeft.RootElement.Padding = CType(resources.GetObject("btnNewTopLeft.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewTopLeft.RootElement.Text = resources.GetString("btnNewTopLeft.RootElement.Text")
        Me.btnNewTopLeft.RootElement.TextOrientation = CType(resources.GetObject("btnNewTopLeft.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'lblQuickAlign
        '
        resources.ApplyResources(Me.lblQuickAlign, "lblQuickAlign")
        Me.lblQuickAlign.ForeColor = System.Drawing.Color.Red
        Me.lblQuickAlign.Name = "lblQuickAlign"
        '
        '
        '
        Me.lblQuickAlign.RootElement.AccessibleDescription = resources.GetString("lblQuickAlign.RootElement.AccessibleDescription")
        Me.lblQuickAlign.RootElement.AccessibleName = resources.GetString("lblQuickAlign.RootElement.AccessibleName")
        Me.lblQuickAlign.RootElement.Alignment = CType(resources.GetObject("lblQuickAlign.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblQuickAlign.RootElement.AngleTransform = CType(resources.GetObject("lblQuickAlign.RootElement.AngleTransform"), Single)
        Me.lblQuickAlign.RootElement.FlipText = CType(resources.GetObject("lblQuickAlign.RootElement.FlipText"), Boolean)
        Me.lblQuickAlign.RootElement.Margin = CType(resources.GetObject("lblQuickAlign.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblQuickAlign.RootElement.Padding = CType(resources.GetObject("lblQuickAlign.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblQuickAlign.RootElement.Text = resources.GetString("lblQuickAlign.RootElement.Text")
        Me.lblQuickAlign.RootElement.TextOrientation = CType(resources.GetObject("lblQuickAlign.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewTopRight
        '
        resources.ApplyResources(Me.btnNewTopRight, "btnNewTopRight")
        Me.btnNewTopRight.Name = "btnNewTopRight"
        '
        '
        '
        Me.btnNewTopRight.RootElement.AccessibleDescription = resources.GetString("btnNewTopRight.RootElement.AccessibleDescription")
        Me.btnNewTopRight.RootElement.AccessibleName = resources.GetString("btnNewTopRight.RootElement.AccessibleName")
        Me.btnNewTopRight.RootElement.Alignment = CType(resources.GetObject("btnNewTopRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewTopRight.RootElement.AngleTransform = CType(resources.GetObject("btnNewTopRight.RootElement.AngleTransform"), Single)
        Me.btnNewTopRight.RootElement.FlipText = CType(resources.GetObject("btnNewTopRight.RootElement.FlipText"), Boolean)
        Me.btnNewTopRight.RootElement.Margin = CType(resources.GetObject("btnNewTopRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewTopRight.RootElement.Padding = CType(resources.GetObject("btnNewTopRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewTopRight.RootElement.Text = resources.GetString("btnNewTopRight.RootElement.Text")
        Me.btnNewTopRight.RootElement.TextOrientation = CType(resources.GetObject("btnNewTopRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewBottomRight
        '
        resources.ApplyResources(Me.btnNewBottomRight, "btnNewBottomRight")
        Me.btnNewBottomRight.Name = "btnNewBottomRight"
        '
        '
        '
        Me.btnNewBottomRight.RootElement.AccessibleDescription = resources.GetString("btnNewBottomRight.RootElement.AccessibleDescription")
        Me.btnNewBottomRight.RootElement.AccessibleName = resources.GetString("btnNewBottomRight.RootElement.AccessibleName")
        Me.btnNewBottomRight.RootElement.Alignment = CType(resources.GetObject("btnNewBottomRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewBottomRight.RootElement.AngleTransform = CType(resources.GetObject("btnNewBottomRight.RootElement.AngleTransform"), Single)
        Me.btnNewBottomRight.RootElement.FlipText = CType(resources.GetObject("btnNewBottomRight.RootElement.FlipText"), Boolean)
        Me.btnNewBottomRight.RootElement.Margin = CType(resources.GetObject("btnNewBottomRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewBottomRight.RootElement.Padding = CType(resources.GetObject("btnNewBottomRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewBottomRight.RootElement.Text = resources.GetString("btnNewBottomRight.RootElement.Text")
        Me.btnNewBottomRight.RootElement.TextOrientation = CType(resources.GetObject("btnNewBottomRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewCenterLeft
        '
        resources.ApplyResources(Me.btnNewCenterLeft, "btnNewCenterLeft")
        Me.btnNewCenterLeft.Name = "btnNewCenterLeft"
        '
        '
        '
        Me.btnNewCenterLeft.RootElement.AccessibleDescription = resources.GetString("btnNewCenterLeft.RootElement.AccessibleDescription")
        Me.btnNewCenterLeft.RootElement.AccessibleName = resources.GetString("btnNewCenterLeft.RootElement.AccessibleName")
        Me.btnNewCenterLeft.RootElement.Alignment = CType(resources.GetObject("btnNewCenterLeft.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewCenterLeft.RootElement.AngleTransform = CType(resources.GetObject("btnNewCenterLeft.RootElement.AngleTransform"), Single)
        Me.btnNewCenterLeft.RootElement.FlipText = CType(resources.GetObject("btnNewCenterLeft.RootElement.FlipText"), Boolean)
        Me.btnNewCenterLeft.RootElement.Margin = CType(resources.GetObject("btnNewCenterLeft.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewCenterLeft.RootElement.Padding = CType(resources.GetObject("btnNewCenterLeft.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewCenterLeft.RootElement.Text = resources.GetString("btnNewCenterLeft.RootElement.Text")
        Me.btnNewCenterLeft.RootElement.TextOrientation = CType(resources.GetObject("btnNewCenterLeft.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewBottomLeft
        '
        resources.ApplyResources(Me.btnNewBottomLeft, "btnNewBottomLeft")
        Me.btnNewBottomLeft.Name = "btnNewBottomLeft"
        '
        '
        '
        Me.btnNewBottomLeft.RootElement.AccessibleDescription = resources.GetString("btnNewBottomLeft.RootElement.AccessibleDescription")
        Me.btnNewBottomLeft.RootElement.AccessibleName = resources.GetString("btnNewBottomLeft.RootElement.AccessibleName")
        Me.btnNewBottomLeft.RootElement.Alignment = CType(resources.GetObject("btnNewBottomLeft.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewBottomLeft.RootElement.AngleTransform = CType(resources.GetObject("btnNewBottomLeft.RootElement.AngleTransform"), Single)
        Me.btnNewBottomLeft.RootElement.FlipText = CType(resources.GetObject("btnNewBottomLeft.RootElement.FlipText"), Boolean)
        Me.btnNewBottomLeft.RootElement.Margin = CType(resources.GetObject("btnNewBottomLeft.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewBottomLeft.RootElement.Padding = CType(resources.GetObject("btnNewBottomLeft.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewBottomLeft.RootElement.Text = resources.GetString("btnNewBottomLeft.RootElement.Text")
        Me.btnNewBottomLeft.RootElement.TextOrientation = CType(resources.GetObject("btnNewBottomLeft.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewCenterRight
        '
        resources.ApplyResources(Me.btnNewCenterRight, "btnNewCenterRight")
        Me.btnNewCenterRight.Name = "btnNewCenterRight"
        '
        '
        '
        Me.btnNewCenterRight.RootElement.AccessibleDescription = resources.GetString("btnNewCenterRight.RootElement.AccessibleDescription")
        Me.btnNewCenterRight.RootElement.AccessibleName = resources.GetString("btnNewCenterRight.RootElement.AccessibleName")
        Me.btnNewCenterRight.RootElement.Alignment = CType(resources.GetObject("btnNewCenterRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewCenterRight.RootElement.AngleTransform = CType(resources.GetObject("btnNewCenterRight.RootElement.AngleTransform"), Single)
        Me.btnNewCenterRight.RootElement.FlipText = CType(resources.GetObject("btnNewCenterRight.RootElement.FlipText"), Boolean)
        Me.btnNewCenterRight.RootElement.Margin = CType(resources.GetObject("btnNewCenterRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewCenterRight.RootElement.Padding = CType(resources.GetObject("btnNewCenterRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewCenterRight.RootElement.Text = resources.GetString("btnNewCenterRight.RootElement.Text")
        Me.btnNewCenterRight.RootElement.TextOrientation = CType(resources.GetObject("btnNewCenterRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadGroupBox2
        '
        Me.RadGroupBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox2.Controls.Add(Me.lblRight)
        Me.RadGroupBox2.Controls.Add(Me.lblLeft)
        Me.RadGroupBox2.Controls.Add(Me.lblBottom)
        Me.RadGroupBox2.Controls.Add(Me.lblTop)
        Me.RadGroupBox2.Controls.Add(Me.btnNewBottom)
        Me.RadGroupBox2.Controls.Add(Me.btnNewTop)
        Me.RadGroupBox2.Controls.Add(Me.btnNewRight)
        Me.RadGroupBox2.Controls.Add(Me.btnNewLeft)
        resources.ApplyResources(Me.RadGroupBox2, "RadGroupBox2")
        Me.RadGroupBox2.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox2.Name = "RadGroupBox2"
        '
        '
        '
        Me.RadGroupBox2.RootElement.AccessibleDescription = resources.GetString("RadGroupBox2.RootElement.AccessibleDescription")
        Me.RadGroupBox2.RootElement.AccessibleName = resources.GetString("RadGroupBox2.RootElement.AccessibleName")
        Me.RadGroupBox2.RootElement.Alignment = CType(resources.GetObject("RadGroupBox2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadGroupBox2.RootElement.AngleTransform = CType(resources.GetObject("RadGroupBox2.RootElement.AngleTransform"), Single)
        Me.RadGroupBox2.RootElement.FlipText = CType(resources.GetObject("RadGroupBox2.RootElement.FlipText"), Boolean)
        Me.RadGroupBox2.RootElement.Margin = CType(resources.GetObject("RadGroupBox2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadGroupBox2.RootElement.Padding = CType(resources.GetObject("RadGroupBox2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadGroupBox2.RootElement.Text = resources.GetString("RadGroupBox2.RootElement.Text")
        Me.RadGroupBox2.RootElement.TextOrientation = CType(resources.GetObject("RadGroupBox2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'lblRight
        '
        resources.ApplyResources(Me.lblRight, "lblRight")
        Me.lblRight.Name = "lblRight"
        '
        'lblLeft
        '
        resources.ApplyResources(Me.lblLeft, "lblLeft")
        Me.lblLeft.Name = "lblLeft"
        '
        'lblBottom
        '
        resources.ApplyResources(Me.lblBottom, "lblBottom")
        Me.lblBottom.Name = "lblBottom"
        '
        'lblTop
        '
        resources.ApplyResources(Me.lblTop, "lblTop")
        Me.lblTop.Name = "lblTop"
        '
        'btnNewBottom
        '
        resources.ApplyResources(Me.btnNewBottom, "btnNewBottom")
        Me.btnNewBottom.Name = "btnNewBottom"
        '
        '
        '
        Me.btnNewBottom.RootElement.AccessibleDescription = resources.GetString("btnNewBottom.RootElement.AccessibleDescription")
        Me.btnNewBottom.RootElement.AccessibleName = resources.GetString("btnNewBottom.RootElement.AccessibleName")
        Me.btnNewBottom.RootElement.Alignment = CType(resources.GetObject("btnNewBottom.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewBottom.RootElement.AngleTransform = CType(resources.GetObject("btnNewBottom.RootElement.AngleTransform"), Single)
        Me.btnNewBottom.RootElement.FlipText = CType(resources.GetObject("btnNewBottom.RootElement.FlipText"), Boolean)
        Me.btnNewBottom.RootElement.Margin = CType(resources.GetObject("btnNewBottom.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewBottom.RootElement.Padding = CType(resources.GetObject("btnNewBottom.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewBottom.RootElement.Text = resources.GetString("btnNewBottom.RootElement.Text")
        Me.btnNewBottom.RootElement.TextOrientation = CType(resources.GetObject("btnNewBottom.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewTop
        '
        resources.ApplyResources(Me.btnNewTop, "btnNewTop")
        Me.btnNewTop.Name = "btnNewTop"
        '
        '
        '
        Me.btnNewTop.RootElement.AccessibleDescription = resources.GetString("btnNewTop.RootElement.AccessibleDescription")
        Me.btnNewTop.RootElement.AccessibleName = resources.GetString("btnNewTop.RootElement.AccessibleName")
        Me.btnNewTop.RootElement.Alignment = CType(resources.GetObject("btnNewTop.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewTop.RootElement.AngleTransform = CType(resources.GetObject("btnNewTop.RootElement.AngleTransform"), Single)
        Me.btnNewTop.RootElement.FlipText = CType(resources.GetObject("btnNewTop.RootElement.FlipText"), Boolean)
        Me.btnNewTop.RootElement.Margin = CType(resources.GetObject("btnNewTop.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewTop.RootElement.Padding = CType(resources.GetObject("btnNewTop.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewTop.RootElement.Text = resources.GetString("btnNewTop.RootElement.Text")
        Me.btnNewTop.RootElement.TextOrientation = CType(resources.GetObject("btnNewTop.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewRight
        '
        resources.ApplyResources(Me.btnNewRight, "btnNewRight")
        Me.btnNewRight.Name = "btnNewRight"
        '
        '
        '
        Me.btnNewRight.RootElement.AccessibleDescription = resources.GetString("btnNewRight.RootElement.AccessibleDescription")
        Me.btnNewRight.RootElement.AccessibleName = resources.GetString("btnNewRight.RootElement.AccessibleName")
        Me.btnNewRight.RootElement.Alignment = CType(resources.GetObject("btnNewRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewRight.RootElement.AngleTransform = CType(resources.GetObject("btnNewRight.RootElement.AngleTransform"), Single)
        Me.btnNewRight.RootElement.FlipText = CType(resources.GetObject("btnNewRight.RootElement.FlipText"), Boolean)
        Me.btnNewRight.RootElement.Margin = CType(resources.GetObject("btnNewRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewRight.RootElement.Padding = CType(resources.GetObject("btnNewRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewRight.RootElement.Text = resources.GetString("btnNewRight.RootElement.Text")
        Me.btnNewRight.RootElement.TextOrientation = CType(resources.GetObject("btnNewRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnNewLeft
        '
        resources.ApplyResources(Me.btnNewLeft, "btnNewLeft")
        Me.btnNewLeft.Name = "btnNewLeft"
        '
        '
        '
        Me.btnNewLeft.RootElement.AccessibleDescription = resources.GetString("btnNewLeft.RootElement.AccessibleDescription")
        Me.btnNewLeft.RootElement.AccessibleName = resources.GetString("btnNewLeft.RootElement.AccessibleName")
        Me.btnNewLeft.RootElement.Alignment = CType(resources.GetObject("btnNewLeft.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnNewLeft.RootElement.AngleTransform = CType(resources.GetObject("btnNewLeft.RootElement.AngleTransform"), Single)
        Me.btnNewLeft.RootElement.FlipText = CType(resources.GetObject("btnNewLeft.RootElement.FlipText"), Boolean)
        Me.btnNewLeft.RootElement.Margin = CType(resources.GetObject("btnNewLeft.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnNewLeft.RootElement.Padding = CType(resources.GetObject("btnNewLeft.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnNewLeft.RootElement.Text = resources.GetString("btnNewLeft.RootElement.Text")
        Me.btnNewLeft.RootElement.TextOrientation = CType(resources.GetObject("btnNewLeft.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Controls.Add(Me.RadLabel3)
        Me.RadGroupBox1.Controls.Add(Me.UCHeight)
        Me.RadGroupBox1.Controls.Add(Me.RadLabel4)
        Me.RadGroupBox1.Controls.Add(Me.UCWidth)
        resources.ApplyResources(Me.RadGroupBox1, "RadGroupBox1")
        Me.RadGroupBox1.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        '
        '
        '
        Me.RadGroupBox1.RootElement.AccessibleDescription = resources.GetString("RadGroupBox1.RootElement.AccessibleDescription")
        Me.RadGroupBox1.RootElement.AccessibleName = resources.GetString("RadGroupBox1.RootElement.AccessibleName")
        Me.RadGroupBox1.RootElement.Alignment = CType(resources.GetObject("RadGroupBox1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadGroupBox1.RootElement.AngleTransform = CType(resources.GetObject("RadGroupBox1.RootElement.AngleTransform"), Single)
        Me.RadGroupBox1.RootElement.FlipText = CType(resources.GetObject("RadGroupBox1.RootElement.FlipText"), Boolean)
        Me.RadGroupBox1.RootElement.Margin = CType(resources.GetObject("RadGroupBox1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadGroupBox1.RootElement.Padding = CType(resources.GetObject("RadGroupBox1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadGroupBox1.RootElement.Text = resources.GetString("RadGroupBox1.RootElement.Text")
        Me.RadGroupBox1.RootElement.TextOrientation = CType(resources.GetObject("RadGroupBox1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel3
        '
        resources.ApplyResources(Me.RadLabel3, "RadLabel3")
        Me.RadLabel3.Name = "RadLabel3"
        '
        '
        '
        Me.RadLabel3.RootElement.AccessibleDescription = resources.GetString("RadLabel3.RootElement.AccessibleDescription")
        Me.RadLabel3.RootElement.AccessibleName = resources.GetString("RadLabel3.RootElement.AccessibleName")
        Me.RadLabel3.RootElement.Alignment = CType(resources.GetObject("RadLabel3.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel3.RootElement.AngleTransform = CType(resources.GetObject("RadLabel3.RootElement.AngleTransform"), Single)
        Me.RadLabel3.RootElement.FlipText = CType(resources.GetObject("RadLabel3.RootElement.FlipText"), Boolean)
        Me.RadLabel3.RootElement.Margin = CType(resources.GetObject("RadLabel3.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel3.RootElement.Padding = CType(resources.GetObject("RadLabel3.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel3.RootElement.Text = resources.GetString("RadLabel3.RootElement.Text")
        Me.RadLabel3.RootElement.TextOrientation = CType(resources.GetObject("RadLabel3.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'UCHeight
        '
        resources.ApplyResources(Me.UCHeight, "UCHeight")
        Me.UCHeight.Name = "UCHeight"
        '
        'RadLabel4
        '
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
        Me.RadLabel4.Name = "RadLabel4"
        '
        '
        '
        Me.RadLabel4.RootElement.AccessibleDescription = resources.GetString("RadLabel4.RootElement.AccessibleDescription")
        Me.RadLabel4.RootElement.AccessibleName = resources.GetString("RadLabel4.RootElement.AccessibleName")
        Me.RadLabel4.RootElement.Alignment = CType(resources.GetObject("RadLabel4.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel4.RootElement.AngleTransform = CType(resources.GetObject("RadLabel4.RootElement.AngleTransform"), Single)
        Me.RadLabel4.RootElement.FlipText = CType(resources.GetObject("RadLabel4.RootElement.FlipText"), Boolean)
        Me.RadLabel4.RootElement.Margin = CType(resources.GetObject("RadLabel4.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Padding = CType(resources.GetObject("RadLabel4.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Text = resources.GetString("RadLabel4.RootElement.Text")
        Me.RadLabel4.RootElement.TextOrientation = CType(resources.GetObject("RadLabel4.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'UCWidth
        '
        resources.ApplyResources(Me.UCWidth, "UCWidth")
        Me.UCWidth.Name = "UCWidth"
        '
        'gOrientation
        '
        Me.gOrientation.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gOrientation.Controls.Add(Me.rdoLandscape)
        Me.gOrientation.Controls.Add(Me.rdoPotriat)
        resources.ApplyResources(Me.gOrientation, "gOrientation")
        Me.gOrientation.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gOrientation.Name = "gOrientation"
        '
        '
        '
        Me.gOrientation.RootElement.AccessibleDescription = resources.GetString("gOrientation.RootElement.AccessibleDescription")
        Me.gOrientation.RootElement.AccessibleName = resources.GetString("gOrientation.RootElement.AccessibleName")
        Me.gOrientation.RootElement.Alignment = CType(resources.GetObject("gOrientation.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gOrientation.RootElement.AngleTransform = CType(resources.GetObject("gOrientation.RootElement.AngleTransform"), Single)
        Me.gOrientation.RootElement.FlipText = CType(resources.GetObject("gOrientation.RootElement.FlipText"), Boolean)
        Me.gOrientation.RootElement.Margin = CType(resources.GetObject("gOrientation.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gOrientation.RootElement.Padding = CType(resources.GetObject("gOrientation.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gOrientation.RootElement.Text = resources.GetString("gOrientation.RootElement.Text")
        Me.gOrientation.RootElement.TextOrientation = CType(resources.GetObject("gOrientation.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoLandscape
        '
        resources.ApplyResources(Me.rdoLandscape, "rdoLandscape")
        Me.rdoLandscape.Name = "rdoLandscape"
        '
        '
        '
        Me.rdoLandscape.RootElement.AccessibleDescription = resources.GetString("rdoLandscape.RootElement.AccessibleDescription")
        Me.rdoLandscape.RootElement.AccessibleName = resources.GetString("rdoLandscape.RootElement.AccessibleName")
        Me.rdoLandscape.RootElement.Alignment = CType(resources.GetObject("rdoLandscape.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoLandscape.RootElement.AngleTransform = CType(resources.GetObject("rdoLandscape.RootElement.AngleTransform"), Single)
        Me.rdoLandscape.RootElement.FlipText = CType(resources.GetObject("rdoLandscape.RootElement.FlipText"), Boolean)
        Me.rdoLandscape.RootElement.Margin = CType(resources.GetObject("rdoLandscape.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoLandscape.RootElement.Padding = CType(resources.GetObject("rdoLandscape.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoLandscape.RootElement.Text = resources.GetString("rdoLandscape.RootElement.Text")
        Me.rdoLandscape.RootElement.TextOrientation = CType(resources.GetObject("rdoLandscape.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoPotriat
        '
        resources.ApplyResources(Me.rdoPotriat, "rdoPotriat")
        Me.rdoPotriat.Name = "rdoPotriat"
        '
        '
        '
        Me.rdoPotriat.RootElement.AccessibleDescription = resources.GetString("rdoPotriat.RootElement.AccessibleDescription")
        Me.rdoPotriat.RootElement.AccessibleName = resources.GetString("rdoPotriat.RootElement.AccessibleName")
        Me.rdoPotriat.RootElement.Alignment = CType(resources.GetObject("rdoPotriat.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoPotriat.RootElement.AngleTransform = CType(resources.GetObject("rdoPotriat.RootElement.AngleTransform"), Single)
        Me.rdoPotriat.RootElement.FlipText = CType(resources.GetObject("rdoPotriat.RootElement.FlipText"), Boolean)
        Me.rdoPotriat.RootElement.Margin = CType(resources.GetObject("rdoPotriat.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoPotriat.RootElement.Padding = CType(resources.GetObject("rdoPotriat.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoPotriat.RootElement.Text = resources.GetString("rdoPotriat.RootElement.Text")
        Me.rdoPotriat.RootElement.TextOrientation = CType(resources.GetObject("rdoPotriat.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.rdoPotriat.TabStop = True
        Me.rdoPotriat.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'gFont
        '
        Me.gFont.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gFont.Controls.Add(Me.RadDropDownButton1)
        resources.ApplyResources(Me.gFont, "gFont")
        Me.gFont.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gFont.Name = "gFont"
        '
        '
        '
        Me.gFont.RootElement.AccessibleDescription = resources.GetString("gFont.RootElement.AccessibleDescription")
        Me.gFont.RootElement.AccessibleName = resources.GetString("gFont.RootElement.AccessibleName")
        Me.gFont.RootElement.Alignment = CType(resources.GetObject("gFont.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gFont.RootElement.AngleTransform = CType(resources.GetObject("gFont.RootElement.AngleTransform"), Single)
        Me.gFont.RootElement.FlipText = CType(resources.GetObject("gFont.RootElement.FlipText"), Boolean)
        Me.gFont.RootElement.Margin = CType(resources.GetObject("gFont.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gFont.RootElement.Padding = CType(resources.GetObject("gFont.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gFont.RootElement.Text = resources.GetString("gFont.RootElement.Text")
        Me.gFont.RootElement.TextOrientation = CType(resources.GetObject("gFont.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'gChqImage
        '
        Me.gChqImage.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gChqImage.Controls.Add(Me.RadButton1)
        Me.gChqImage.Controls.Add(Me.btnSelectImage)
        resources.ApplyResources(Me.gChqImage, "gChqImage")
        Me.gChqImage.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gChqImage.Name = "gChqImage"
        '
        '
        '
        Me.gChqImage.RootElement.AccessibleDescription = resources.GetString("gChqImage.RootElement.AccessibleDescription")
        Me.gChqImage.RootElement.AccessibleName = resources.GetString("gChqImage.RootElement.AccessibleName")
        Me.gChqImage.RootElement.Alignment = CType(resources.GetObject("gChqImage.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gChqImage.RootElement.AngleTransform = CType(resources.GetObject("gChqImage.RootElement.AngleTransform"), Single)
        Me.gChqImage.RootElement.FlipText = CType(resources.GetObject("gChqImage.RootElement.FlipText"), Boolean)
        Me.gChqImage.RootElement.Margin = CType(resources.GetObject("gChqImage.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gChqImage.RootElement.Padding = CType(resources.GetObject("gChqImage.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gChqImage.RootElement.Text = resources.GetString("gChqImage.RootElement.Text")
        Me.gChqImage.RootElement.TextOrientation = CType(resources.GetObject("gChqImage.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadButton1
        '
        resources.ApplyResources(Me.RadButton1, "RadButton1")
        Me.RadButton1.Name = "RadButton1"
        '
        '
        '
        Me.RadButton1.RootElement.AccessibleDescription = resources.GetString("RadButton1.RootElement.AccessibleDescription")
        Me.RadButton1.RootElement.AccessibleName = resources.GetString("RadButton1.RootElement.AccessibleName")
        Me.RadButton1.RootElement.Alignment = CType(resources.GetObject("RadButton1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadButton1.RootElement.AngleTransform = CType(resources.GetObject("RadButton1.RootElement.AngleTransform"), Single)
        Me.RadButton1.RootElement.FlipText = CType(resources.GetObject("RadButton1.RootElement.FlipText"), Boolean)
        Me.RadButton1.RootElement.Margin = CType(resources.GetObject("RadButton1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadButton1.RootElement.Padding = CType(resources.GetObject("RadButton1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadButton1.RootElement.Text = resources.GetString("RadButton1.RootElement.Text")
        Me.RadButton1.RootElement.TextOrientation = CType(resources.GetObject("RadButton1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.RadButton1.TabStop = False
        '
        'tPreference
        '
        Me.tPreference.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tPreference, "tPreference")
        Me.tPreference.Controls.Add(Me.groupbox2)
        Me.tPreference.Controls.Add(Me.chkShowGrid)
        Me.tPreference.Controls.Add(Me.GroupBox1)
        Me.tPreference.Controls.Add(Me.chkShowACPayeeOnly)
        Me.tPreference.Controls.Add(Me.chkAuthSignatory)
        Me.tPreference.Controls.Add(Me.chkCompany)
        Me.tPreference.Controls.Add(Me.chkstarAmountinWords)
        Me.tPreference.Controls.Add(Me.chkstarAmount)
        Me.tPreference.Controls.Add(Me.chkprintAllCapt)
        Me.tPreference.Controls.Add(Me.chkstarPayee)
        Me.tPreference.Name = "tPreference"
        '
        'groupbox2
        '
        Me.groupbox2.Controls.Add(Me.rdoDateFormat4)
        Me.groupbox2.Controls.Add(Me.rdoDateFormat3)
        Me.groupbox2.Controls.Add(Me.rdoDateFormat2)
        Me.groupbox2.Controls.Add(Me.rdoDateFormat1)
        Me.groupbox2.Controls.Add(Me.rdoDefaultDate)
        resources.ApplyResources(Me.groupbox2, "groupbox2")
        Me.groupbox2.Name = "groupbox2"
        Me.groupbox2.TabStop = False
        '
        'rdoDateFormat4
        '
        resources.ApplyResources(Me.rdoDateFormat4, "rdoDateFormat4")
        Me.rdoDateFormat4.Name = "rdoDateFormat4"
        '
        '
        '
        Me.rdoDateFormat4.RootElement.AccessibleDescription = resources.GetString("rdoDateFormat4.RootElement.AccessibleDescription")
        Me.rdoDateFormat4.RootElement.AccessibleName = resources.GetString("rdoDateFormat4.RootElement.AccessibleName")
        Me.rdoDateFormat4.RootElement.Alignment = CType(resources.GetObject("rdoDateFormat4.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDateFormat4.RootElement.AngleTransform = CType(resources.GetObject("rdoDateFormat4.RootElement.AngleTransform"), Single)
        Me.rdoDateFormat4.RootElement.FlipText = CType(resources.GetObject("rdoDateFormat4.RootElement.FlipText"), Boolean)
        Me.rdoDateFormat4.RootElement.Margin = CType(resources.GetObject("rdoDateFormat4.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDateFormat4.RootElement.Padding = CType(resources.GetObject("rdoDateFormat4.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDateFormat4.RootElement.Text = resources.GetString("rdoDateFormat4.RootElement.Text")
        Me.rdoDateFormat4.RootElement.TextOrientation = CType(resources.GetObject("rdoDateFormat4.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoDateFormat3
        '
        resources.ApplyResources(Me.rdoDateFormat3, "rdoDateFormat3")
        Me.rdoDateFormat3.Name = "rdoDateFormat3"
        '
        '
        '
        Me.rdoDateFormat3.RootElement.AccessibleDescription = resources.GetString("rdoDateFormat3.RootElement.AccessibleDescription")
        Me.rdoDateFormat3.RootElement.AccessibleName = resources.GetString("rdoDateFormat3.RootElement.AccessibleName")
        Me.rdoDateFormat3.RootElement.Alignment = CType(resources.GetObject("rdoDateFormat3.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDateFormat3.RootElement.AngleTransform = CType(resources.GetObject("rdoDateFormat3.RootElement.AngleTransform"), Single)
        Me.rdoDateFormat3.RootElement.FlipText = CType(resources.GetObject("rdoDateFormat3.RootElement.FlipText"), Boolean)
        Me.rdoDateFormat3.RootElement.Margin = CType(resources.GetObject("rdoDateFormat3.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDateFormat3.RootElement.Padding = CType(resources.GetObject("rdoDateFormat3.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDateFormat3.RootElement.Text = resources.GetString("rdoDateFormat3.RootElement.Text")
        Me.rdoDateFormat3.RootElement.TextOrientation = CType(resources.GetObject("rdoDateFormat3.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoDateFormat2
        '
        resources.ApplyResources(Me.rdoDateFormat2, "rdoDateFormat2")
        Me.rdoDateFormat2.Name = "rdoDateFormat2"
        '
        '
        '
        Me.rdoDateFormat2.RootElement.AccessibleDescription = resources.GetString("rdoDateFormat2.RootElement.AccessibleDescription")
        Me.rdoDateFormat2.RootElement.AccessibleName = resources.GetString("rdoDateFormat2.RootElement.AccessibleName")
        Me.rdoDateFormat2.RootElement.Alignment = CType(resources.GetObject("rdoDateFormat2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDateFormat2.RootElement.AngleTransform = CType(resources.GetObject("rdoDateFormat2.RootElement.AngleTransform"), Single)
        Me.rdoDateFormat2.RootElement.FlipText = CType(resources.GetObject("rdoDateFormat2.RootElement.FlipText"), Boolean)
        Me.rdoDateFormat2.RootElement.Margin = CType(resources.GetObject("rdoDateFormat2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDateFormat2.RootElement.Padding = CType(resources.GetObject("rdoDateFormat2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDateFormat2.RootElement.Text = resources.GetString("rdoDateFormat2.RootElement.Text")
        Me.rdoDateFormat2.RootElement.TextOrientation = CType(resources.GetObject("rdoDateFormat2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoDateFormat1
        '
        resources.ApplyResources(Me.rdoDateFormat1, "rdoDateFormat1")
        Me.rdoDateFormat1.Name = "rdoDateFormat1"
        '
        '
        '
        Me.rdoDateFormat1.RootElement.AccessibleDescription = resources.GetString("rdoDateFormat1.RootElement.AccessibleDescription")
        Me.rdoDateFormat1.RootElement.AccessibleName = resources.GetString("rdoDateFormat1.RootElement.AccessibleName")
        Me.rdoDateFormat1.RootElement.Alignment = CType(resources.GetObject("rdoDateFormat1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDateFormat1.RootElement.AngleTransform = CType(resources.GetObject("rdoDateFormat1.RootElement.AngleTransform"), Single)
        Me.rdoDateFormat1.RootElement.FlipText = CType(resources.GetObject("rdoDateFormat1.RootElement.FlipText"), Boolean)
        Me.rdoDateFormat1.RootElement.Margin = CType(resources.GetObject("rdoDateFormat1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDateFormat1.RootElement.Padding = CType(resources.GetObject("rdoDateFormat1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDateFormat1.RootElement.Text = resources.GetString("rdoDateFormat1.RootElement.Text")
        Me.rdoDateFormat1.RootElement.TextOrientation = CType(resources.GetObject("rdoDateFormat1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoDefaultDate
        '
        resources.ApplyResources(Me.rdoDefaultDate, "rdoDefaultDate")
        Me.rdoDefaultDate.Name = "rdoDefaultDate"
        '
        '
        '
        Me.rdoDefaultDate.RootElement.AccessibleDescription = resources.GetString("rdoDefaultDate.RootElement.AccessibleDescription")
        Me.rdoDefaultDate.RootElement.AccessibleName = resources.GetString("rdoDefaultDate.RootElement.AccessibleName")
        Me.rdoDefaultDate.RootElement.Alignment = CType(resources.GetObject("rdoDefaultDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDefaultDate.RootElement.AngleTransform = CType(resources.GetObject("rdoDefaultDate.RootElement.AngleTransform"), Single)
        Me.rdoDefaultDate.RootElement.FlipText = CType(resources.GetObject("rdoDefaultDate.RootElement.FlipText"), Boolean)
        Me.rdoDefaultDate.RootElement.Margin = CType(resources.GetObject("rdoDefaultDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDefaultDate.RootElement.Padding = CType(resources.GetObject("rdoDefaultDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDefaultDate.RootElement.Text = resources.GetString("rdoDefaultDate.RootElement.Text")
        Me.rdoDefaultDate.RootElement.TextOrientation = CType(resources.GetObject("rdoDefaultDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.rdoDefaultDate.TabStop = True
        Me.rdoDefaultDate.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'chkShowGrid
        '
        resources.ApplyResources(Me.chkShowGrid, "chkShowGrid")
        Me.chkShowGrid.Name = "chkShowGrid"
        '
        '
        '
        Me.chkShowGrid.RootElement.AccessibleDescription = resources.GetString("chkShowGrid.RootElement.AccessibleDescription")
        Me.chkShowGrid.RootElement.AccessibleName = resources.GetString("chkShowGrid.RootElement.AccessibleName")
        Me.chkShowGrid.RootElement.Alignment = CType(resources.GetObject("chkShowGrid.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkShowGrid.RootElement.AngleTransform = CType(resources.GetObject("chkShowGrid.RootElement.AngleTransform"), Single)
        Me.chkShowGrid.RootElement.FlipText = CType(resources.GetObject("chkShowGrid.RootElement.FlipText"), Boolean)
        Me.chkShowGrid.RootElement.Margin = CType(resources.GetObject("chkShowGrid.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkShowGrid.RootElement.Padding = CType(resources.GetObject("chkShowGrid.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkShowGrid.RootElement.Text = resources.GetString("chkShowGrid.RootElement.Text")
        Me.chkShowGrid.RootElement.TextOrientation = CType(resources.GetObject("chkShowGrid.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.chkShowGrid.TabStop = False
        Me.chkShowGrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        CType(Me.chkShowGrid.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        CType(Me.chkShowGrid.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoNone)
        Me.GroupBox1.Controls.Add(Me.rdoDash)
        Me.GroupBox1.Controls.Add(Me.rdoSlash)
        Me.GroupBox1.Controls.Add(Me.rdoDot)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rdoNone
        '
        resources.ApplyResources(Me.rdoNone, "rdoNone")
        Me.rdoNone.Name = "rdoNone"
        '
        '
        '
        Me.rdoNone.RootElement.AccessibleDescription = resources.GetString("rdoNone.RootElement.AccessibleDescription")
        Me.rdoNone.RootElement.AccessibleName = resources.GetString("rdoNone.RootElement.AccessibleName")
        Me.rdoNone.RootElement.Alignment = CType(resources.GetObject("rdoNone.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoNone.RootElement.AngleTransform = CType(resources.GetObject("rdoNone.RootElement.AngleTransform"), Single)
        Me.rdoNone.RootElement.FlipText = CType(resources.GetObject("rdoNone.RootElement.FlipText"), Boolean)
        Me.rdoNone.RootElement.Margin = CType(resources.GetObject("rdoNone.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoNone.RootElement.Padding = CType(resources.GetObject("rdoNone.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoNone.RootElement.Text = resources.GetString("rdoNone.RootElement.Text")
        Me.rdoNone.RootElement.TextOrientation = CType(resources.GetObject("rdoNone.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.rdoNone.TabStop = True
        Me.rdoNone.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'rdoDash
        '
        resources.ApplyResources(Me.rdoDash, "rdoDash")
        Me.rdoDash.Name = "rdoDash"
        '
        '
        '
        Me.rdoDash.RootElement.AccessibleDescription = resources.GetString("rdoDash.RootElement.AccessibleDescription")
        Me.rdoDash.RootElement.AccessibleName = resources.GetString("rdoDash.RootElement.AccessibleName")
        Me.rdoDash.RootElement.Alignment = CType(resources.GetObject("rdoDash.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDash.RootElement.AngleTransform = CType(resources.GetObject("rdoDash.RootElement.AngleTransform"), Single)
        Me.rdoDash.RootElement.FlipText = CType(resources.GetObject("rdoDash.RootElement.FlipText"), Boolean)
        Me.rdoDash.RootElement.Margin = CType(resources.GetObject("rdoDash.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDash.RootElement.Padding = CType(resources.GetObject("rdoDash.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDash.RootElement.Text = resources.GetString("rdoDash.RootElement.Text")
        Me.rdoDash.RootElement.TextOrientation = CType(resources.GetObject("rdoDash.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoSlash
        '
        resources.ApplyResources(Me.rdoSlash, "rdoSlash")
        Me.rdoSlash.Name = "rdoSlash"
        '
        '
        '
        Me.rdoSlash.RootElement.AccessibleDescription = resources.GetString("rdoSlash.RootElement.AccessibleDescription")
        Me.rdoSlash.RootElement.AccessibleName = resources.GetString("rdoSlash.RootElement.AccessibleName")
        Me.rdoSlash.RootElement.Alignment = CType(resources.GetObject("rdoSlash.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoSlash.RootElement.AngleTransform = CType(resources.GetObject("rdoSlash.RootElement.AngleTransform"), Single)
        Me.rdoSlash.RootElement.FlipText = CType(resources.GetObject("rdoSlash.RootElement.FlipText"), Boolean)
        Me.rdoSlash.RootElement.Margin = CType(resources.GetObject("rdoSlash.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoSlash.RootElement.Padding = CType(resources.GetObject("rdoSlash.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoSlash.RootElement.Text = resources.GetString("rdoSlash.RootElement.Text")
        Me.rdoSlash.RootElement.TextOrientation = CType(resources.GetObject("rdoSlash.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoDot
        '
        resources.ApplyResources(Me.rdoDot, "rdoDot")
        Me.rdoDot.Name = "rdoDot"
        '
        '
        '
        Me.rdoDot.RootElement.AccessibleDescription = resources.GetString("rdoDot.RootElement.AccessibleDescription")
        Me.rdoDot.RootElement.AccessibleName = resources.GetString("rdoDot.RootElement.AccessibleName")
        Me.rdoDot.RootElement.Alignment = CType(resources.GetObject("rdoDot.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDot.RootElement.AngleTransform = CType(resources.GetObject("rdoDot.RootElement.AngleTransform"), Single)
        Me.rdoDot.RootElement.FlipText = CType(resources.GetObject("rdoDot.RootElement.FlipText"), Boolean)
        Me.rdoDot.RootElement.Margin = CType(resources.GetObject("rdoDot.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDot.RootElement.Padding = CType(resources.GetObject("rdoDot.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDot.RootElement.Text = resources.GetString("rdoDot.RootElement.Text")
        Me.rdoDot.RootElement.TextOrientation = CType(resources.GetObject("rdoDot.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'chkShowACPayeeOnly
        '
        resources.ApplyResources(Me.chkShowACPayeeOnly, "chkShowACPayeeOnly")
        Me.chkShowACPayeeOnly.Name = "chkShowACPayeeOnly"
        '
        '
        '
        Me.chkShowACPayeeOnly.RootElement.AccessibleDescription = resources.GetString("chkShowACPayeeOnly.RootElement.AccessibleDescription")
        Me.chkShowACPayeeOnly.RootElement.AccessibleName = resources.GetString("chkShowACPayeeOnly.RootElement.AccessibleName")
        Me.chkShowACPayeeOnly.RootElement.Alignment = CType(resources.GetObject("chkShowACPayeeOnly.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkShowACPayeeOnly.RootElement.AngleTransform = CType(resources.GetObject("chkShowACPayeeOnly.RootElement.AngleTransform"), Single)
        Me.chkShowACPayeeOnly.RootElement.FlipText = CType(resources.GetObject("chkShowACPayeeOnly.RootElement.FlipText"), Boolean)
        Me.chkShowACPayeeOnly.RootElement.Margin = CType(resources.GetObject("chkShowACPayeeOnly.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkShowACPayeeOnly.RootElement.Padding = CType(resources.GetObject("chkShowACPayeeOnly.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkShowACPayeeOnly.RootElement.Text = resources.GetString("chkShowACPayeeOnly.RootElement.Text")
        Me.chkShowACPayeeOnly.RootElement.TextOrientation = CType(resources.GetObject("chkShowACPayeeOnly.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkShowACPayeeOnly.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text1")
        '
        'chkAuthSignatory
        '
        resources.ApplyResources(Me.chkAuthSignatory, "chkAuthSignatory")
        Me.chkAuthSignatory.Name = "chkAuthSignatory"
        '
        '
        '
        Me.chkAuthSignatory.RootElement.AccessibleDescription = resources.GetString("chkAuthSignatory.RootElement.AccessibleDescription")
        Me.chkAuthSignatory.RootElement.AccessibleName = resources.GetString("chkAuthSignatory.RootElement.AccessibleName")
        Me.chkAuthSignatory.RootElement.Alignment = CType(resources.GetObject("chkAuthSignatory.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkAuthSignatory.RootElement.AngleTransform = CType(resources.GetObject("chkAuthSignatory.RootElement.AngleTransform"), Single)
        Me.chkAuthSignatory.RootElement.FlipText = CType(resources.GetObject("chkAuthSignatory.RootElement.FlipText"), Boolean)
        Me.chkAuthSignatory.RootElement.Margin = CType(resources.GetObject("chkAuthSignatory.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkAuthSignatory.RootElement.Padding = CType(resources.GetObject("chkAuthSignatory.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkAuthSignatory.RootElement.Text = resources.GetString("chkAuthSignatory.RootElement.Text")
        Me.chkAuthSignatory.RootElement.TextOrientation = CType(resources.GetObject("chkAuthSignatory.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkAuthSignatory.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text2")
        '
        'chkCompany
        '
        resources.ApplyResources(Me.chkCompany, "chkCompany")
        Me.chkCompany.Name = "chkCompany"
        '
        '
        '
        Me.chkCompany.RootElement.AccessibleDescription = resources.GetString("chkCompany.RootElement.AccessibleDescription")
        Me.chkCompany.RootElement.AccessibleName = resources.GetString("chkCompany.RootElement.AccessibleName")
        Me.chkCompany.RootElement.Alignment = CType(resources.GetObject("chkCompany.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkCompany.RootElement.AngleTransform = CType(resources.GetObject("chkCompany.RootElement.AngleTransform"), Single)
        Me.chkCompany.RootElement.FlipText = CType(resources.GetObject("chkCompany.RootElement.FlipText"), Boolean)
        Me.chkCompany.RootElement.Margin = CType(resources.GetObject("chkCompany.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkCompany.RootElement.Padding = CType(resources.GetObject("chkCompany.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkCompany.RootElement.Text = resources.GetString("chkCompany.RootElement.Text")
        Me.chkCompany.RootElement.TextOrientation = CType(resources.GetObject("chkCompany.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkCompany.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text3")
        '
        'chkstarAmountinWords
        '
        resources.ApplyResources(Me.chkstarAmountinWords, "chkstarAmountinWords")
        Me.chkstarAmountinWords.Name = "chkstarAmountinWords"
        '
        '
        '
        Me.chkstarAmountinWords.RootElement.AccessibleDescription = resources.GetString("chkstarAmountinWords.RootElement.AccessibleDescription")
        Me.chkstarAmountinWords.RootElement.AccessibleName = resources.GetString("chkstarAmountinWords.RootElement.AccessibleName")
        Me.chkstarAmountinWords.RootElement.Alignment = CType(resources.GetObject("chkstarAmountinWords.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkstarAmountinWords.RootElement.AngleTransform = CType(resources.GetObject("chkstarAmountinWords.RootElement.AngleTransform"), Single)
        Me.chkstarAmountinWords.RootElement.FlipText = CType(resources.GetObject("chkstarAmountinWords.RootElement.FlipText"), Boolean)
        Me.chkstarAmountinWords.RootElement.Margin = CType(resources.GetObject("chkstarAmountinWords.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkstarAmountinWords.RootElement.Padding = CType(resources.GetObject("chkstarAmountinWords.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkstarAmountinWords.RootElement.Text = resources.GetString("chkstarAmountinWords.RootElement.Text")
        Me.chkstarAmountinWords.RootElement.TextOrientation = CType(resources.GetObject("chkstarAmountinWords.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkstarAmountinWords.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text4")
        '
        'chkstarAmount
        '
        resources.ApplyResources(Me.chkstarAmount, "chkstarAmount")
        Me.chkstarAmount.Name = "chkstarAmount"
        '
        '
        '
        Me.chkstarAmount.RootElement.AccessibleDescription = resources.GetString("chkstarAmount.RootElement.AccessibleDescription")
        Me.chkstarAmount.RootElement.AccessibleName = resources.GetString("chkstarAmount.RootElement.AccessibleName")
        Me.chkstarAmount.RootElement.Alignment = CType(resources.GetObject("chkstarAmount.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkstarAmount.RootElement.AngleTransform = CType(resources.GetObject("chkstarAmount.RootElement.AngleTransform"), Single)
        Me.chkstarAmount.RootElement.FlipText = CType(resources.GetObject("chkstarAmount.RootElement.FlipText"), Boolean)
        Me.chkstarAmount.RootElement.Margin = CType(resources.GetObject("chkstarAmount.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkstarAmount.RootElement.Padding = CType(resources.GetObject("chkstarAmount.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkstarAmount.RootElement.Text = resources.GetString("chkstarAmount.RootElement.Text")
        Me.chkstarAmount.RootElement.TextOrientation = CType(resources.GetObject("chkstarAmount.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkstarAmount.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text5")
        '
        'chkprintAllCapt
        '
        resources.ApplyResources(Me.chkprintAllCapt, "chkprintAllCapt")
        Me.chkprintAllCapt.Name = "chkprintAllCapt"
        '
        '
        '
        Me.chkprintAllCapt.RootElement.AccessibleDescription = resources.GetString("chkprintAllCapt.RootElement.AccessibleDescription")
        Me.chkprintAllCapt.RootElement.AccessibleName = resources.GetString("chkprintAllCapt.RootElement.AccessibleName")
        Me.chkprintAllCapt.RootElement.Alignment = CType(resources.GetObject("chkprintAllCapt.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkprintAllCapt.RootElement.AngleTransform = CType(resources.GetObject("chkprintAllCapt.RootElement.AngleTransform"), Single)
        Me.chkprintAllCapt.RootElement.FlipText = CType(resources.GetObject("chkprintAllCapt.RootElement.FlipText"), Boolean)
        Me.chkprintAllCapt.RootElement.Margin = CType(resources.GetObject("chkprintAllCapt.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkprintAllCapt.RootElement.Padding = CType(resources.GetObject("chkprintAllCapt.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkprintAllCapt.RootElement.Text = resources.GetString("chkprintAllCapt.RootElement.Text")
        Me.chkprintAllCapt.RootElement.TextOrientation = CType(resources.GetObject("chkprintAllCapt.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkprintAllCapt.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text6")
        '
        'chkstarPayee
        '
        resources.ApplyResources(Me.chkstarPayee, "chkstarPayee")
        Me.chkstarPayee.Name = "chkstarPayee"
        '
        '
        '
        Me.chkstarPayee.RootElement.AccessibleDescription = resources.GetString("chkstarPayee.RootElement.AccessibleDescription")
        Me.chkstarPayee.RootElement.AccessibleName = resources.GetString("chkstarPayee.RootElement.AccessibleName")
        Me.chkstarPayee.RootElement.Alignment = CType(resources.GetObject("chkstarPayee.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkstarPayee.RootElement.AngleTransform = CType(resources.GetObject("chkstarPayee.RootElement.AngleTransform"), Single)
        Me.chkstarPayee.RootElement.FlipText = CType(resources.GetObject("chkstarPayee.RootElement.FlipText"), Boolean)
        Me.chkstarPayee.RootElement.Margin = CType(resources.GetObject("chkstarPayee.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkstarPayee.RootElement.Padding = CType(resources.GetObject("chkstarPayee.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkstarPayee.RootElement.Text = resources.GetString("chkstarPayee.RootElement.Text")
        Me.chkstarPayee.RootElement.TextOrientation = CType(resources.GetObject("chkstarPayee.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkstarPayee.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text7")
        '
        'gSelectBank
        '
        Me.gSelectBank.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gSelectBank.BackColor = System.Drawing.Color.Transparent
        Me.gSelectBank.CausesValidation = False
        Me.gSelectBank.Controls.Add(Me.Panel1)
        Me.gSelectBank.Controls.Add(Me.btnDelete)
        Me.gSelectBank.Controls.Add(Me.btnClose)
        Me.gSelectBank.Controls.Add(Me.btnCancel)
        Me.gSelectBank.Controls.Add(Me.btnSave)
        Me.gSelectBank.Controls.Add(Me.btnPreview)
        Me.gSelectBank.Controls.Add(Me.ddlBank)
        Me.gSelectBank.Controls.Add(Me.btnEdit)
        resources.ApplyResources(Me.gSelectBank, "gSelectBank")
        Me.gSelectBank.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gSelectBank.Name = "gSelectBank"
        '
        '
        '
        Me.gSelectBank.RootElement.AccessibleDescription = resources.GetString("gSelectBank.RootElement.AccessibleDescription")
        Me.gSelectBank.RootElement.AccessibleName = resources.GetString("gSelectBank.RootElement.AccessibleName")
        Me.gSelectBank.RootElement.Alignment = CType(resources.GetObject("gSelectBank.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gSelectBank.RootElement.AngleTransform = CType(resources.GetObject("gSelectBank.RootElement.AngleTransform"), Single)
        Me.gSelectBank.RootElement.FlipText = CType(resources.GetObject("gSelectBank.RootElement.FlipText"), Boolean)
        Me.gSelectBank.RootElement.Margin = CType(resources.GetObject("gSelectBank.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gSelectBank.RootElement.Padding = CType(resources.GetObject("gSelectBank.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gSelectBank.RootElement.Text = resources.GetString("gSelectBank.RootElement.Text")
        Me.gSelectBank.RootElement.TextOrientation = CType(resources.GetObject("gSelectBank.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnExportAll)
        Me.Panel1.Controls.Add(Me.btnExport)
        Me.Panel1.Controls.Add(Me.btnImport)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'btnExportAll
        '
        resources.ApplyResources(Me.btnExportAll, "btnExportAll")
        Me.btnExportAll.Name = "btnExportAll"
        '
        '
        '
        Me.btnExportAll.RootElement.AccessibleDescription = resources.GetString("btnExportAll.RootElement.AccessibleDescription")
        Me.btnExportAll.RootElement.AccessibleName = resources.GetString("btnExportAll.RootElement.AccessibleName")
        Me.btnExportAll.RootElement.Alignment = CType(resources.GetObject("btnExportAll.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnExportAll.RootElement.AngleTransform = CType(resources.GetObject("btnExportAll.RootElement.AngleTransform"), Single)
        Me.btnExportAll.RootElement.FlipText = CType(resources.GetObject("btnExportAll.RootElement.FlipText"), Boolean)
        Me.btnExportAll.RootElement.Margin = CType(resources.GetObject("btnExportAll.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnExportAll.RootElement.Padding = CType(resources.GetObject("btnExportAll.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnExportAll.RootElement.Text = resources.GetString("btnExportAll.RootElement.Text")
        Me.btnExportAll.RootElement.TextOrientation = CType(resources.GetObject("btnExportAll.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Name = "btnExport"
        '
        '
        '
        Me.btnExport.RootElement.AccessibleDescription = resources.GetString("btnExport.RootElement.AccessibleDescription")
        Me.btnExport.RootElement.AccessibleName = resources.GetString("btnExport.RootElement.AccessibleName")
        Me.btnExport.RootElement.Alignment = CType(resources.GetObject("btnExport.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnExport.RootElement.AngleTransform = CType(resources.GetObject("btnExport.RootElement.AngleTransform"), Single)
        Me.btnExport.RootElement.FlipText = CType(resources.GetObject("btnExport.RootElement.FlipText"), Boolean)
        Me.btnExport.RootElement.Margin = CType(resources.GetObject("btnExport.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnExport.RootElement.Padding = CType(resources.GetObject("btnExport.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnExport.RootElement.Text = resources.GetString("btnExport.RootElement.Text")
        Me.btnExport.RootElement.TextOrientation = CType(resources.GetObject("btnExport.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnImport
        '
        resources.ApplyResources(Me.btnImport, "btnImport")
        Me.btnImport.Name = "btnImport"
        '
        '
        '
        Me.btnImport.RootElement.AccessibleDescription = resources.GetString("btnImport.RootElement.AccessibleDescription")
        Me.btnImport.RootElement.AccessibleName = resources.GetString("btnImport.RootElement.AccessibleName")
        Me.btnImport.RootElement.Alignment = CType(resources.GetObject("btnImport.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnImport.RootElement.AngleTransform = CType(resources.GetObject("btnImport.RootElement.AngleTransform"), Single)
        Me.btnImport.RootElement.FlipText = CType(resources.GetObject("btnImport.RootElement.FlipText"), Boolean)
        Me.btnImport.RootElement.Margin = CType(resources.GetObject("btnImport.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnImport.RootElement.Padding = CType(resources.GetObject("btnImport.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnImport.RootElement.Text = resources.GetString("btnImport.RootElement.Text")
        Me.btnImport.RootElement.TextOrientation = CType(resources.GetObject("btnImport.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(431, 21)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.Text = "Close"
        '
        '
        '
        Me.btnDelete.RootElement.AccessibleDescription = resources.GetString("btnDelete.RootElement.AccessibleDescription")
        Me.btnDelete.RootElement.AccessibleName = resources.GetString("btnDelete.RootElement.AccessibleName")
        Me.btnDelete.RootElement.Alignment = CType(resources.GetObject("btnDelete.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnDelete.RootElement.AngleTransform = CType(resources.GetObject("btnDelete.RootElement.AngleTransform"), Single)
        Me.btnDelete.RootElement.FlipText = CType(resources.GetObject("btnDelete.RootElement.FlipText"), Boolean)
        Me.btnDelete.RootElement.Margin = CType(resources.GetObject("btnDelete.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnDelete.RootElement.Padding = CType(resources.GetObject("btnDelete.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnDelete.RootElement.Text = resources.GetString("btnDelete.RootElement.Text")
        Me.btnDelete.RootElement.TextOrientation = CType(resources.GetObject("btnDelete.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        '
        '
        '
        Me.btnCancel.RootElement.AccessibleDescription = resources.GetString("btnCancel.RootElement.AccessibleDescription")
        Me.btnCancel.RootElement.AccessibleName = resources.GetString("btnCancel.RootElement.AccessibleName")
        Me.btnCancel.RootElement.Alignment = CType(resources.GetObject("btnCancel.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnCancel.RootElement.AngleTransform = CType(resources.GetObject("btnCancel.RootElement.AngleTransform"), Single)
        Me.btnCancel.RootElement.FlipText = CType(resources.GetObject("btnCancel.RootElement.FlipText"), Boolean)
        Me.btnCancel.RootElement.Margin = CType(resources.GetObject("btnCancel.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnCancel.RootElement.Padding = CType(resources.GetObject("btnCancel.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnCancel.RootElement.Text = resources.GetString("btnCancel.RootElement.Text")
        Me.btnCancel.RootElement.TextOrientation = CType(resources.GetObject("btnCancel.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        '
        '
        '
        Me.btnSave.RootElement.AccessibleDescription = resources.GetString("btnSave.RootElement.AccessibleDescription")
        Me.btnSave.RootElement.AccessibleName = resources.GetString("btnSave.RootElement.AccessibleName")
        Me.btnSave.RootElement.Alignment = CType(resources.GetObject("btnSave.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSave.RootElement.AngleTransform = CType(resources.GetObject("btnSave.RootElement.AngleTransform"), Single)
        Me.btnSave.RootElement.FlipText = CType(resources.GetObject("btnSave.RootElement.FlipText"), Boolean)
        Me.btnSave.RootElement.Margin = CType(resources.GetObject("btnSave.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Padding = CType(resources.GetObject("btnSave.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Text = resources.GetString("btnSave.RootElement.Text")
        Me.btnSave.RootElement.TextOrientation = CType(resources.GetObject("btnSave.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnPreview
        '
        resources.ApplyResources(Me.btnPreview, "btnPreview")
        Me.btnPreview.Name = "btnPreview"
        '
        '
        '
        Me.btnPreview.RootElement.AccessibleDescription = resources.GetString("btnPreview.RootElement.AccessibleDescription")
        Me.btnPreview.RootElement.AccessibleName = resources.GetString("btnPreview.RootElement.AccessibleName")
        Me.btnPreview.RootElement.Alignment = CType(resources.GetObject("btnPreview.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnPreview.RootElement.AngleTransform = CType(resources.GetObject("btnPreview.RootElement.AngleTransform"), Single)
        Me.btnPreview.RootElement.FlipText = CType(resources.GetObject("btnPreview.RootElement.FlipText"), Boolean)
        Me.btnPreview.RootElement.Margin = CType(resources.GetObject("btnPreview.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnPreview.RootElement.Padding = CType(resources.GetObject("btnPreview.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnPreview.RootElement.Text = resources.GetString("btnPreview.RootElement.Text")
        Me.btnPreview.RootElement.TextOrientation = CType(resources.GetObject("btnPreview.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'ddlBank
        '
        Me.ddlBank.CausesValidation = False
        Me.ddlBank.DropDownAnimationEnabled = True
        Me.ddlBank.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlBank, "ddlBank")
        Me.ddlBank.Name = "ddlBank"
        '
        '
        '
        Me.ddlBank.RootElement.AccessibleDescription = resources.GetString("ddlBank.RootElement.AccessibleDescription")
        Me.ddlBank.RootElement.AccessibleName = resources.GetString("ddlBank.RootElement.AccessibleName")
        Me.ddlBank.RootElement.Alignment = CType(resources.GetObject("ddlBank.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlBank.RootElement.AngleTransform = CType(resources.GetObject("ddlBank.RootElement.AngleTransform"), Single)
        Me.ddlBank.RootElement.FlipText = CType(resources.GetObject("ddlBank.RootElement.FlipText"), Boolean)
        Me.ddlBank.RootElement.Margin = CType(resources.GetObject("ddlBank.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlBank.RootElement.Padding = CType(resources.GetObject("ddlBank.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlBank.RootElement.Text = resources.GetString("ddlBank.RootElement.Text")
        Me.ddlBank.RootElement.TextOrientation = CType(resources.GetObject("ddlBank.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlBank.ShowImageInEditorArea = True
        '
        'btnEdit
        '
        resources.ApplyResources(Me.btnEdit, "btnEdit")
        Me.btnEdit.Name = "btnEdit"
        '
        '
        '
        Me.btnEdit.RootElement.AccessibleDescription = resources.GetString("btnEdit.RootElement.AccessibleDescription")
        Me.btnEdit.RootElement.AccessibleName = resources.GetString("btnEdit.RootElement.AccessibleName")
        Me.btnEdit.RootElement.Alignment = CType(resources.GetObject("btnEdit.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnEdit.RootElement.AngleTransform = CType(resources.GetObject("btnEdit.RootElement.AngleTransform"), Single)
        Me.btnEdit.RootElement.FlipText = CType(resources.GetObject("btnEdit.RootElement.FlipText"), Boolean)
        Me.btnEdit.RootElement.Margin = CType(resources.GetObject("btnEdit.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnEdit.RootElement.Padding = CType(resources.GetObject("btnEdit.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnEdit.RootElement.Text = resources.GetString("btnEdit.RootElement.Text")
        Me.btnEdit.RootElement.TextOrientation = CType(resources.GetObject("btnEdit.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'pGrid
        '
        Me.pGrid.BackColor = System.Drawing.Color.White
        Me.pGrid.Controls.Add(Me.pLayout)
        resources.ApplyResources(Me.pGrid, "pGrid")
        Me.pGrid.Name = "pGrid"
        '
        '
        '
        Me.pGrid.RootElement.AccessibleDescription = resources.GetString("pGrid.RootElement.AccessibleDescription")
        Me.pGrid.RootElement.AccessibleName = resources.GetString("pGrid.RootElement.AccessibleName")
        Me.pGrid.RootElement.Alignment = CType(resources.GetObject("pGrid.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pGrid.RootElement.AngleTransform = CType(resources.GetObject("pGrid.RootElement.AngleTransform"), Single)
        Me.pGrid.RootElement.FlipText = CType(resources.GetObject("pGrid.RootElement.FlipText"), Boolean)
        Me.pGrid.RootElement.Margin = CType(resources.GetObject("pGrid.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pGrid.RootElement.Padding = CType(resources.GetObject("pGrid.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pGrid.RootElement.Text = resources.GetString("pGrid.RootElement.Text")
        Me.pGrid.RootElement.TextOrientation = CType(resources.GetObject("pGrid.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'lnkDownloadVideo
        '
        resources.ApplyResources(Me.lnkDownloadVideo, "lnkDownloadVideo")
        Me.lnkDownloadVideo.BackColor = System.Drawing.Color.Transparent
        Me.lnkDownloadVideo.Name = "lnkDownloadVideo"
        Me.lnkDownloadVideo.TabStop = True
        '
        'lnklblVideo
        '
        resources.ApplyResources(Me.lnklblVideo, "lnklblVideo")
        Me.lnklblVideo.BackColor = System.Drawing.Color.Transparent
        Me.lnklblVideo.Name = "lnklblVideo"
        Me.lnklblVideo.TabStop = True
        '
        'rdoDefaultFormat
        '
        resources.ApplyResources(Me.rdoDefaultFormat, "rdoDefaultFormat")
        Me.rdoDefaultFormat.Name = "rdoDefaultFormat"
        '
        '
        '
        Me.rdoDefaultFormat.RootElement.AccessibleDescription = resources.GetString("rdoDefaultFormat.RootElement.AccessibleDescription")
        Me.rdoDefaultFormat.RootElement.AccessibleName = resources.GetString("rdoDefaultFormat.RootElement.AccessibleName")
        Me.rdoDefaultFormat.RootElement.Alignment = CType(resources.GetObject("rdoDefaultFormat.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDefaultFormat.RootElement.AngleTransform = CType(resources.GetObject("rdoDefaultFormat.RootElement.AngleTransform"), Single)
        Me.rdoDefaultFormat.RootElement.FlipText = CType(resources.GetObject("rdoDefaultFormat.RootElement.FlipText"), Boolean)
        Me.rdoDefaultFormat.RootElement.Margin = CType(resources.GetObject("rdoDefaultFormat.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDefaultFormat.RootElement.Padding = CType(resources.GetObject("rdoDefaultFormat.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDefaultFormat.RootElement.Text = resources.GetString("rdoDefaultFormat.RootElement.Text")
        Me.rdoDefaultFormat.RootElement.TextOrientation = CType(resources.GetObject("rdoDefaultFormat.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'CustomRuler1
        '
        Me.CustomRuler1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.CustomRuler1, "CustomRuler1")
        Me.CustomRuler1.Name = "CustomRuler1"
        '
        'ChequeForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lnkDownloadVideo)
        Me.Controls.Add(Me.lnklblVideo)
        Me.Controls.Add(Me.gSelectBank)
        Me.Controls.Add(Me.pGrid)
        Me.Controls.Add(Me.tbSetting)
        Me.Controls.Add(Me.CustomRuler1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChequeForm"
        '
        '
        '
        Me.RootElement.AccessibleDescription = resources.GetString("ChequeForm.RootElement.AccessibleDescription")
        Me.RootElement.AccessibleName = resources.GetString("ChequeForm.RootElement.AccessibleName")
        Me.RootElement.Alignment = CType(resources.GetObject("ChequeForm.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RootElement.AngleTransform = CType(resources.GetObject("ChequeForm.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.FlipText = CType(resources.GetObject("ChequeForm.RootElement.FlipText"), Boolean)
        Me.RootElement.Margin = CType(resources.GetObject("ChequeForm.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RootElement.Padding = CType(resources.GetObject("ChequeForm.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RootElement.Text = resources.GetString("ChequeForm.RootElement.Text")
        Me.RootElement.TextOrientation = CType(resources.GetObject("ChequeForm.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ShowInTaskbar = False
        Me.pLayout.ResumeLayout(False)
        Me.pLayout.PerformLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelectImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSetting.ResumeLayout(False)
        Me.tGeneralSetting.ResumeLayout(False)
        Me.tGeneralSetting.PerformLayout()
        CType(Me.btnSignUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkuploadsign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox3.ResumeLayout(False)
        Me.RadGroupBox3.PerformLayout()
        CType(Me.btnNewTopLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQuickAlign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewTopRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewBottomRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewCenterLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewBottomLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewCenterRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox2.ResumeLayout(False)
        Me.RadGroupBox2.PerformLayout()
        CType(Me.btnNewBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.RadGroupBox1.PerformLayout()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gOrientation.ResumeLayout(False)
        CType(Me.rdoLandscape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoPotriat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gFont.ResumeLayout(False)
        Me.gFont.PerformLayout()
        CType(Me.gChqImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gChqImage.ResumeLayout(False)
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tPreference.ResumeLayout(False)
        Me.tPreference.PerformLayout()
        Me.groupbox2.ResumeLayout(False)
        CType(Me.rdoDateFormat4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDateFormat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDateFormat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDateFormat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDefaultDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.rdoNone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoSlash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowACPayeeOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAuthSignatory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkstarAmountinWords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkstarAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkprintAllCapt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkstarPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gSelectBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gSelectBank.ResumeLayout(False)
        Me.gSelectBank.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.btnExportAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGrid.ResumeLayout(False)
        CType(Me.rdoDefaultFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
