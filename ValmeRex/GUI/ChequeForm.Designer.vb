Namespace GUI
Partial Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChequeForm))
        Me.pLayout = New System.Windows.Forms.Panel()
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
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.gOrientation = New Telerik.WinControls.UI.RadGroupBox()
        Me.rdoLandscape = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoPotriat = New Telerik.WinControls.UI.RadRadioButton()
        Me.gGrid = New Telerik.WinControls.UI.RadGroupBox()
        Me.chksnaptogrid = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkShowGrid = New Telerik.WinControls.UI.RadCheckBox()
        Me.gFont = New Telerik.WinControls.UI.RadGroupBox()
        Me.gChqImage = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.tQuickAlign = New System.Windows.Forms.TabPage()
        Me.rdoBottomRight = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoBottomCenter = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoManual = New Telerik.WinControls.UI.RadRadioButton()
        Me.btnManual = New Telerik.WinControls.UI.RadButton()
        Me.RadGroupBox5 = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.btnBottonR = New Telerik.WinControls.UI.RadButton()
        Me.btnBottomC = New Telerik.WinControls.UI.RadButton()
        Me.btnBottomL = New Telerik.WinControls.UI.RadButton()
        Me.btnCenterR = New Telerik.WinControls.UI.RadButton()
        Me.btnCenterL = New Telerik.WinControls.UI.RadButton()
        Me.btnTopR = New Telerik.WinControls.UI.RadButton()
        Me.btnTopC = New Telerik.WinControls.UI.RadButton()
        Me.btnTopL = New Telerik.WinControls.UI.RadButton()
        Me.rdoTopLeft = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoTopCentre = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoTopRight = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoCenterLeft = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoCenterRight = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoBottomLeft = New Telerik.WinControls.UI.RadRadioButton()
        Me.tPreference = New System.Windows.Forms.TabPage()
        Me.chkstarAmountinWords = New Telerik.WinControls.UI.RadCheckBox()
        Me.EllipseShape1 = New Telerik.WinControls.EllipseShape()
        Me.chkstarAmount = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkprintAllCapt = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkstarPayee = New Telerik.WinControls.UI.RadCheckBox()
        Me.objopendialog = New System.Windows.Forms.OpenFileDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.gSelectBank = New Telerik.WinControls.UI.RadGroupBox()
        Me.ddlBank = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnImport = New Telerik.WinControls.UI.RadButton()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.btnExportAll = New Telerik.WinControls.UI.RadButton()
        Me.btnEdit = New Telerik.WinControls.UI.RadButton()
        Me.lblShow = New Telerik.WinControls.UI.RadLabel()
        Me.pGrid = New Telerik.WinControls.UI.RadPanel()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnPreview = New Telerik.WinControls.UI.RadButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lnklblVideo = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.UCHeight = New GUI.NumericControl()
        Me.UCWidth = New GUI.NumericControl()
        Me.UCY = New GUI.NumericControl()
        Me.UCX = New GUI.NumericControl()
        Me.CustomRuler1 = New GUI.CustomRuler()
        Me.pLayout.SuspendLayout()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelectImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSetting.SuspendLayout()
        Me.tGeneralSetting.SuspendLayout()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gOrientation.SuspendLayout()
        CType(Me.rdoLandscape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoPotriat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gGrid.SuspendLayout()
        CType(Me.chksnaptogrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gFont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gFont.SuspendLayout()
        CType(Me.gChqImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gChqImage.SuspendLayout()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tQuickAlign.SuspendLayout()
        CType(Me.rdoBottomRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoBottomCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox5.SuspendLayout()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBottonR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBottomC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBottomL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCenterR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCenterL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTopR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTopC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTopL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoTopLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoTopCentre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoTopRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoCenterLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoCenterRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoBottomLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tPreference.SuspendLayout()
        CType(Me.chkstarAmountinWords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkstarAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkprintAllCapt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkstarPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gSelectBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gSelectBank.SuspendLayout()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExportAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGrid.SuspendLayout()
        Me.pButton.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pLayout
        '
        resources.ApplyResources(Me.pLayout, "pLayout")
        Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.lblACPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblACPay, "lblACPay")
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
        Me.tbSetting.Controls.Add(Me.tQuickAlign)
        Me.tbSetting.Controls.Add(Me.tPreference)
        resources.ApplyResources(Me.tbSetting, "tbSetting")
        Me.tbSetting.Name = "tbSetting"
        Me.tbSetting.SelectedIndex = 0
        '
        'tGeneralSetting
        '
        Me.tGeneralSetting.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tGeneralSetting, "tGeneralSetting")
        Me.tGeneralSetting.Controls.Add(Me.RadGroupBox1)
        Me.tGeneralSetting.Controls.Add(Me.gOrientation)
        Me.tGeneralSetting.Controls.Add(Me.gGrid)
        Me.tGeneralSetting.Controls.Add(Me.gFont)
        Me.tGeneralSetting.Controls.Add(Me.gChqImage)
        Me.tGeneralSetting.Name = "tGeneralSetting"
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
        Me.rdoPotriat.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'gGrid
        '
        Me.gGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gGrid.Controls.Add(Me.chksnaptogrid)
        Me.gGrid.Controls.Add(Me.chkShowGrid)
        resources.ApplyResources(Me.gGrid, "gGrid")
        Me.gGrid.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gGrid.Name = "gGrid"
        '
        '
        '
        Me.gGrid.RootElement.AccessibleDescription = resources.GetString("gGrid.RootElement.AccessibleDescription")
        Me.gGrid.RootElement.AccessibleName = resources.GetString("gGrid.RootElement.AccessibleName")
        Me.gGrid.RootElement.Alignment = CType(resources.GetObject("gGrid.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gGrid.RootElement.AngleTransform = CType(resources.GetObject("gGrid.RootElement.AngleTransform"), Single)
        Me.gGrid.RootElement.FlipText = CType(resources.GetObject("gGrid.RootElement.FlipText"), Boolean)
        Me.gGrid.RootElement.Margin = CType(resources.GetObject("gGrid.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gGrid.RootElement.Padding = CType(resources.GetObject("gGrid.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gGrid.RootElement.Text = resources.GetString("gGrid.RootElement.Text")
        Me.gGrid.RootElement.TextOrientation = CType(resources.GetObject("gGrid.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'chksnaptogrid
        '
        resources.ApplyResources(Me.chksnaptogrid, "chksnaptogrid")
        Me.chksnaptogrid.Name = "chksnaptogrid"
        '
        '
        '
        Me.chksnaptogrid.RootElement.AccessibleDescription = resources.GetString("chksnaptogrid.RootElement.AccessibleDescription")
        Me.chksnaptogrid.RootElement.AccessibleName = resources.GetString("chksnaptogrid.RootElement.AccessibleName")
        Me.chksnaptogrid.RootElement.Alignment = CType(resources.GetObject("chksnaptogrid.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chksnaptogrid.RootElement.AngleTransform = CType(resources.GetObject("chksnaptogrid.RootElement.AngleTransform"), Single)
        Me.chksnaptogrid.RootElement.FlipText = CType(resources.GetObject("chksnaptogrid.RootElement.FlipText"), Boolean)
        Me.chksnaptogrid.RootElement.Margin = CType(resources.GetObject("chksnaptogrid.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chksnaptogrid.RootElement.Padding = CType(resources.GetObject("chksnaptogrid.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chksnaptogrid.RootElement.Text = resources.GetString("chksnaptogrid.RootElement.Text")
        Me.chksnaptogrid.RootElement.TextOrientation = CType(resources.GetObject("chksnaptogrid.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.chksnaptogrid.TabStop = False
        Me.chksnaptogrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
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
        CType(Me.chkShowGrid.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text")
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
        'tQuickAlign
        '
        Me.tQuickAlign.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tQuickAlign, "tQuickAlign")
        Me.tQuickAlign.Controls.Add(Me.rdoBottomRight)
        Me.tQuickAlign.Controls.Add(Me.rdoBottomCenter)
        Me.tQuickAlign.Controls.Add(Me.rdoManual)
        Me.tQuickAlign.Controls.Add(Me.btnManual)
        Me.tQuickAlign.Controls.Add(Me.RadGroupBox5)
        Me.tQuickAlign.Controls.Add(Me.btnBottonR)
        Me.tQuickAlign.Controls.Add(Me.btnBottomC)
        Me.tQuickAlign.Controls.Add(Me.btnBottomL)
        Me.tQuickAlign.Controls.Add(Me.btnCenterR)
        Me.tQuickAlign.Controls.Add(Me.btnCenterL)
        Me.tQuickAlign.Controls.Add(Me.btnTopR)
        Me.tQuickAlign.Controls.Add(Me.btnTopC)
        Me.tQuickAlign.Controls.Add(Me.btnTopL)
        Me.tQuickAlign.Controls.Add(Me.rdoTopLeft)
        Me.tQuickAlign.Controls.Add(Me.rdoTopCentre)
        Me.tQuickAlign.Controls.Add(Me.rdoTopRight)
        Me.tQuickAlign.Controls.Add(Me.rdoCenterLeft)
        Me.tQuickAlign.Controls.Add(Me.rdoCenterRight)
        Me.tQuickAlign.Controls.Add(Me.rdoBottomLeft)
        Me.tQuickAlign.Name = "tQuickAlign"
        '
        'rdoBottomRight
        '
        Me.rdoBottomRight.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoBottomRight, "rdoBottomRight")
        Me.rdoBottomRight.Name = "rdoBottomRight"
        '
        '
        '
        Me.rdoBottomRight.RootElement.AccessibleDescription = resources.GetString("rdoBottomRight.RootElement.AccessibleDescription")
        Me.rdoBottomRight.RootElement.AccessibleName = resources.GetString("rdoBottomRight.RootElement.AccessibleName")
        Me.rdoBottomRight.RootElement.Alignment = CType(resources.GetObject("rdoBottomRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoBottomRight.RootElement.AngleTransform = CType(resources.GetObject("rdoBottomRight.RootElement.AngleTransform"), Single)
        Me.rdoBottomRight.RootElement.FlipText = CType(resources.GetObject("rdoBottomRight.RootElement.FlipText"), Boolean)
        Me.rdoBottomRight.RootElement.Margin = CType(resources.GetObject("rdoBottomRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoBottomRight.RootElement.Padding = CType(resources.GetObject("rdoBottomRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoBottomRight.RootElement.Text = resources.GetString("rdoBottomRight.RootElement.Text")
        Me.rdoBottomRight.RootElement.TextOrientation = CType(resources.GetObject("rdoBottomRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoBottomCenter
        '
        Me.rdoBottomCenter.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoBottomCenter, "rdoBottomCenter")
        Me.rdoBottomCenter.Name = "rdoBottomCenter"
        '
        '
        '
        Me.rdoBottomCenter.RootElement.AccessibleDescription = resources.GetString("rdoBottomCenter.RootElement.AccessibleDescription")
        Me.rdoBottomCenter.RootElement.AccessibleName = resources.GetString("rdoBottomCenter.RootElement.AccessibleName")
        Me.rdoBottomCenter.RootElement.Alignment = CType(resources.GetObject("rdoBottomCenter.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoBottomCenter.RootElement.AngleTransform = CType(resources.GetObject("rdoBottomCenter.RootElement.AngleTransform"), Single)
        Me.rdoBottomCenter.RootElement.FlipText = CType(resources.GetObject("rdoBottomCenter.RootElement.FlipText"), Boolean)
        Me.rdoBottomCenter.RootElement.Margin = CType(resources.GetObject("rdoBottomCenter.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoBottomCenter.RootElement.Padding = CType(resources.GetObject("rdoBottomCenter.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoBottomCenter.RootElement.Text = resources.GetString("rdoBottomCenter.RootElement.Text")
        Me.rdoBottomCenter.RootElement.TextOrientation = CType(resources.GetObject("rdoBottomCenter.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoManual
        '
        Me.rdoManual.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoManual, "rdoManual")
        Me.rdoManual.Name = "rdoManual"
        '
        '
        '
        Me.rdoManual.RootElement.AccessibleDescription = resources.GetString("rdoManual.RootElement.AccessibleDescription")
        Me.rdoManual.RootElement.AccessibleName = resources.GetString("rdoManual.RootElement.AccessibleName")
        Me.rdoManual.RootElement.Alignment = CType(resources.GetObject("rdoManual.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoManual.RootElement.AngleTransform = CType(resources.GetObject("rdoManual.RootElement.AngleTransform"), Single)
        Me.rdoManual.RootElement.FlipText = CType(resources.GetObject("rdoManual.RootElement.FlipText"), Boolean)
        Me.rdoManual.RootElement.Margin = CType(resources.GetObject("rdoManual.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoManual.RootElement.Padding = CType(resources.GetObject("rdoManual.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoManual.RootElement.Text = resources.GetString("rdoManual.RootElement.Text")
        Me.rdoManual.RootElement.TextOrientation = CType(resources.GetObject("rdoManual.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnManual
        '
        resources.ApplyResources(Me.btnManual, "btnManual")
        Me.btnManual.Name = "btnManual"
        '
        '
        '
        Me.btnManual.RootElement.AccessibleDescription = resources.GetString("btnManual.RootElement.AccessibleDescription")
        Me.btnManual.RootElement.AccessibleName = resources.GetString("btnManual.RootElement.AccessibleName")
        Me.btnManual.RootElement.Alignment = CType(resources.GetObject("btnManual.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnManual.RootElement.AngleTransform = CType(resources.GetObject("btnManual.RootElement.AngleTransform"), Single)
        Me.btnManual.RootElement.FlipText = CType(resources.GetObject("btnManual.RootElement.FlipText"), Boolean)
        Me.btnManual.RootElement.Margin = CType(resources.GetObject("btnManual.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnManual.RootElement.Padding = CType(resources.GetObject("btnManual.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnManual.RootElement.Text = resources.GetString("btnManual.RootElement.Text")
        Me.btnManual.RootElement.TextOrientation = CType(resources.GetObject("btnManual.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadGroupBox5
        '
        Me.RadGroupBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox5.Controls.Add(Me.RadLabel2)
        Me.RadGroupBox5.Controls.Add(Me.UCY)
        Me.RadGroupBox5.Controls.Add(Me.RadLabel1)
        Me.RadGroupBox5.Controls.Add(Me.UCX)
        resources.ApplyResources(Me.RadGroupBox5, "RadGroupBox5")
        Me.RadGroupBox5.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox5.Name = "RadGroupBox5"
        '
        '
        '
        Me.RadGroupBox5.RootElement.AccessibleDescription = resources.GetString("RadGroupBox5.RootElement.AccessibleDescription")
        Me.RadGroupBox5.RootElement.AccessibleName = resources.GetString("RadGroupBox5.RootElement.AccessibleName")
        Me.RadGroupBox5.RootElement.Alignment = CType(resources.GetObject("RadGroupBox5.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadGroupBox5.RootElement.AngleTransform = CType(resources.GetObject("RadGroupBox5.RootElement.AngleTransform"), Single)
        Me.RadGroupBox5.RootElement.FlipText = CType(resources.GetObject("RadGroupBox5.RootElement.FlipText"), Boolean)
        Me.RadGroupBox5.RootElement.Margin = CType(resources.GetObject("RadGroupBox5.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadGroupBox5.RootElement.Padding = CType(resources.GetObject("RadGroupBox5.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadGroupBox5.RootElement.Text = resources.GetString("RadGroupBox5.RootElement.Text")
        Me.RadGroupBox5.RootElement.TextOrientation = CType(resources.GetObject("RadGroupBox5.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel2
        '
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
        Me.RadLabel2.Name = "RadLabel2"
        '
        '
        '
        Me.RadLabel2.RootElement.AccessibleDescription = resources.GetString("RadLabel2.RootElement.AccessibleDescription")
        Me.RadLabel2.RootElement.AccessibleName = resources.GetString("RadLabel2.RootElement.AccessibleName")
        Me.RadLabel2.RootElement.Alignment = CType(resources.GetObject("RadLabel2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel2.RootElement.AngleTransform = CType(resources.GetObject("RadLabel2.RootElement.AngleTransform"), Single)
        Me.RadLabel2.RootElement.FlipText = CType(resources.GetObject("RadLabel2.RootElement.FlipText"), Boolean)
        Me.RadLabel2.RootElement.Margin = CType(resources.GetObject("RadLabel2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel2.RootElement.Padding = CType(resources.GetObject("RadLabel2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel2.RootElement.Text = resources.GetString("RadLabel2.RootElement.Text")
        Me.RadLabel2.RootElement.TextOrientation = CType(resources.GetObject("RadLabel2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel1
        '
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.Name = "RadLabel1"
        '
        '
        '
        Me.RadLabel1.RootElement.AccessibleDescription = resources.GetString("RadLabel1.RootElement.AccessibleDescription")
        Me.RadLabel1.RootElement.AccessibleName = resources.GetString("RadLabel1.RootElement.AccessibleName")
        Me.RadLabel1.RootElement.Alignment = CType(resources.GetObject("RadLabel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel1.RootElement.AngleTransform = CType(resources.GetObject("RadLabel1.RootElement.AngleTransform"), Single)
        Me.RadLabel1.RootElement.FlipText = CType(resources.GetObject("RadLabel1.RootElement.FlipText"), Boolean)
        Me.RadLabel1.RootElement.Margin = CType(resources.GetObject("RadLabel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Padding = CType(resources.GetObject("RadLabel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Text = resources.GetString("RadLabel1.RootElement.Text")
        Me.RadLabel1.RootElement.TextOrientation = CType(resources.GetObject("RadLabel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnBottonR
        '
        resources.ApplyResources(Me.btnBottonR, "btnBottonR")
        Me.btnBottonR.Name = "btnBottonR"
        '
        '
        '
        Me.btnBottonR.RootElement.AccessibleDescription = resources.GetString("btnBottonR.RootElement.AccessibleDescription")
        Me.btnBottonR.RootElement.AccessibleName = resources.GetString("btnBottonR.RootElement.AccessibleName")
        Me.btnBottonR.RootElement.Alignment = CType(resources.GetObject("btnBottonR.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnBottonR.RootElement.AngleTransform = CType(resources.GetObject("btnBottonR.RootElement.AngleTransform"), Single)
        Me.btnBottonR.RootElement.FlipText = CType(resources.GetObject("btnBottonR.RootElement.FlipText"), Boolean)
        Me.btnBottonR.RootElement.Margin = CType(resources.GetObject("btnBottonR.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnBottonR.RootElement.Padding = CType(resources.GetObject("btnBottonR.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnBottonR.RootElement.Text = resources.GetString("btnBottonR.RootElement.Text")
        Me.btnBottonR.RootElement.TextOrientation = CType(resources.GetObject("btnBottonR.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnBottomC
        '
        resources.ApplyResources(Me.btnBottomC, "btnBottomC")
        Me.btnBottomC.Name = "btnBottomC"
        '
        '
        '
        Me.btnBottomC.RootElement.AccessibleDescription = resources.GetString("btnBottomC.RootElement.AccessibleDescription")
        Me.btnBottomC.RootElement.AccessibleName = resources.GetString("btnBottomC.RootElement.AccessibleName")
        Me.btnBottomC.RootElement.Alignment = CType(resources.GetObject("btnBottomC.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnBottomC.RootElement.AngleTransform = CType(resources.GetObject("btnBottomC.RootElement.AngleTransform"), Single)
        Me.btnBottomC.RootElement.FlipText = CType(resources.GetObject("btnBottomC.RootElement.FlipText"), Boolean)
        Me.btnBottomC.RootElement.Margin = CType(resources.GetObject("btnBottomC.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnBottomC.RootElement.Padding = CType(resources.GetObject("btnBottomC.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnBottomC.RootElement.Text = resources.GetString("btnBottomC.RootElement.Text")
        Me.btnBottomC.RootElement.TextOrientation = CType(resources.GetObject("btnBottomC.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnBottomL
        '
        resources.ApplyResources(Me.btnBottomL, "btnBottomL")
        Me.btnBottomL.Name = "btnBottomL"
        '
        '
        '
        Me.btnBottomL.RootElement.AccessibleDescription = resources.GetString("btnBottomL.RootElement.AccessibleDescription")
        Me.btnBottomL.RootElement.AccessibleName = resources.GetString("btnBottomL.RootElement.AccessibleName")
        Me.btnBottomL.RootElement.Alignment = CType(resources.GetObject("btnBottomL.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnBottomL.RootElement.AngleTransform = CType(resources.GetObject("btnBottomL.RootElement.AngleTransform"), Single)
        Me.btnBottomL.RootElement.FlipText = CType(resources.GetObject("btnBottomL.RootElement.FlipText"), Boolean)
        Me.btnBottomL.RootElement.Margin = CType(resources.GetObject("btnBottomL.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnBottomL.RootElement.Padding = CType(resources.GetObject("btnBottomL.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnBottomL.RootElement.Text = resources.GetString("btnBottomL.RootElement.Text")
        Me.btnBottomL.RootElement.TextOrientation = CType(resources.GetObject("btnBottomL.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnCenterR
        '
        resources.ApplyResources(Me.btnCenterR, "btnCenterR")
        Me.btnCenterR.Name = "btnCenterR"
        '
        '
        '
        Me.btnCenterR.RootElement.AccessibleDescription = resources.GetString("btnCenterR.RootElement.AccessibleDescription")
        Me.btnCenterR.RootElement.AccessibleName = resources.GetString("btnCenterR.RootElement.AccessibleName")
        Me.btnCenterR.RootElement.Alignment = CType(resources.GetObject("btnCenterR.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnCenterR.RootElement.AngleTransform = CType(resources.GetObject("btnCenterR.RootElement.AngleTransform"), Single)
        Me.btnCenterR.RootElement.FlipText = CType(resources.GetObject("btnCenterR.RootElement.FlipText"), Boolean)
        Me.btnCenterR.RootElement.Margin = CType(resources.GetObject("btnCenterR.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnCenterR.RootElement.Padding = CType(resources.GetObject("btnCenterR.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnCenterR.RootElement.Text = resources.GetString("btnCenterR.RootElement.Text")
        Me.btnCenterR.RootElement.TextOrientation = CType(resources.GetObject("btnCenterR.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnCenterL
        '
        resources.ApplyResources(Me.btnCenterL, "btnCenterL")
        Me.btnCenterL.Name = "btnCenterL"
        '
        '
        '
        Me.btnCenterL.RootElement.AccessibleDescription = resources.GetString("btnCenterL.RootElement.AccessibleDescription")
        Me.btnCenterL.RootElement.AccessibleName = resources.GetString("btnCenterL.RootElement.AccessibleName")
        Me.btnCenterL.RootElement.Alignment = CType(resources.GetObject("btnCenterL.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnCenterL.RootElement.AngleTransform = CType(resources.GetObject("btnCenterL.RootElement.AngleTransform"), Single)
        Me.btnCenterL.RootElement.FlipText = CType(resources.GetObject("btnCenterL.RootElement.FlipText"), Boolean)
        Me.btnCenterL.RootElement.Margin = CType(resources.GetObject("btnCenterL.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnCenterL.RootElement.Padding = CType(resources.GetObject("btnCenterL.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnCenterL.RootElement.Text = resources.GetString("btnCenterL.RootElement.Text")
        Me.btnCenterL.RootElement.TextOrientation = CType(resources.GetObject("btnCenterL.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnTopR
        '
        resources.ApplyResources(Me.btnTopR, "btnTopR")
        Me.btnTopR.Name = "btnTopR"
        '
        '
        '
        Me.btnTopR.RootElement.AccessibleDescription = resources.GetString("btnTopR.RootElement.AccessibleDescription")
        Me.btnTopR.RootElement.AccessibleName = resources.GetString("btnTopR.RootElement.AccessibleName")
        Me.btnTopR.RootElement.Alignment = CType(resources.GetObject("btnTopR.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnTopR.RootElement.AngleTransform = CType(resources.GetObject("btnTopR.RootElement.AngleTransform"), Single)
        Me.btnTopR.RootElement.FlipText = CType(resources.GetObject("btnTopR.RootElement.FlipText"), Boolean)
        Me.btnTopR.RootElement.Margin = CType(resources.GetObject("btnTopR.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnTopR.RootElement.Padding = CType(resources.GetObject("btnTopR.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnTopR.RootElement.Text = resources.GetString("btnTopR.RootElement.Text")
        Me.btnTopR.RootElement.TextOrientation = CType(resources.GetObject("btnTopR.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnTopC
        '
        resources.ApplyResources(Me.btnTopC, "btnTopC")
        Me.btnTopC.Name = "btnTopC"
        '
        '
        '
        Me.btnTopC.RootElement.AccessibleDescription = resources.GetString("btnTopC.RootElement.AccessibleDescription")
        Me.btnTopC.RootElement.AccessibleName = resources.GetString("btnTopC.RootElement.AccessibleName")
        Me.btnTopC.RootElement.Alignment = CType(resources.GetObject("btnTopC.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnTopC.RootElement.AngleTransform = CType(resources.GetObject("btnTopC.RootElement.AngleTransform"), Single)
        Me.btnTopC.RootElement.FlipText = CType(resources.GetObject("btnTopC.RootElement.FlipText"), Boolean)
        Me.btnTopC.RootElement.Margin = CType(resources.GetObject("btnTopC.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnTopC.RootElement.Padding = CType(resources.GetObject("btnTopC.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnTopC.RootElement.Text = resources.GetString("btnTopC.RootElement.Text")
        Me.btnTopC.RootElement.TextOrientation = CType(resources.GetObject("btnTopC.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnTopL
        '
        resources.ApplyResources(Me.btnTopL, "btnTopL")
        Me.btnTopL.Name = "btnTopL"
        '
        '
        '
        Me.btnTopL.RootElement.AccessibleDescription = resources.GetString("btnTopL.RootElement.AccessibleDescription")
        Me.btnTopL.RootElement.AccessibleName = resources.GetString("btnTopL.RootElement.AccessibleName")
        Me.btnTopL.RootElement.Alignment = CType(resources.GetObject("btnTopL.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnTopL.RootElement.AngleTransform = CType(resources.GetObject("btnTopL.RootElement.AngleTransform"), Single)
        Me.btnTopL.RootElement.FlipText = CType(resources.GetObject("btnTopL.RootElement.FlipText"), Boolean)
        Me.btnTopL.RootElement.Margin = CType(resources.GetObject("btnTopL.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnTopL.RootElement.Padding = CType(resources.GetObject("btnTopL.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnTopL.RootElement.Text = resources.GetString("btnTopL.RootElement.Text")
        Me.btnTopL.RootElement.TextOrientation = CType(resources.GetObject("btnTopL.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoTopLeft
        '
        Me.rdoTopLeft.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoTopLeft, "rdoTopLeft")
        Me.rdoTopLeft.Name = "rdoTopLeft"
        '
        '
        '
        Me.rdoTopLeft.RootElement.AccessibleDescription = resources.GetString("rdoTopLeft.RootElement.AccessibleDescription")
        Me.rdoTopLeft.RootElement.AccessibleName = resources.GetString("rdoTopLeft.RootElement.AccessibleName")
        Me.rdoTopLeft.RootElement.Alignment = CType(resources.GetObject("rdoTopLeft.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoTopLeft.RootElement.AngleTransform = CType(resources.GetObject("rdoTopLeft.RootElement.AngleTransform"), Single)
        Me.rdoTopLeft.RootElement.FlipText = CType(resources.GetObject("rdoTopLeft.RootElement.FlipText"), Boolean)
        Me.rdoTopLeft.RootElement.Margin = CType(resources.GetObject("rdoTopLeft.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoTopLeft.RootElement.Padding = CType(resources.GetObject("rdoTopLeft.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoTopLeft.RootElement.Text = resources.GetString("rdoTopLeft.RootElement.Text")
        Me.rdoTopLeft.RootElement.TextOrientation = CType(resources.GetObject("rdoTopLeft.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoTopCentre
        '
        Me.rdoTopCentre.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoTopCentre, "rdoTopCentre")
        Me.rdoTopCentre.Name = "rdoTopCentre"
        '
        '
        '
        Me.rdoTopCentre.RootElement.AccessibleDescription = resources.GetString("rdoTopCentre.RootElement.AccessibleDescription")
        Me.rdoTopCentre.RootElement.AccessibleName = resources.GetString("rdoTopCentre.RootElement.AccessibleName")
        Me.rdoTopCentre.RootElement.Alignment = CType(resources.GetObject("rdoTopCentre.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoTopCentre.RootElement.AngleTransform = CType(resources.GetObject("rdoTopCentre.RootElement.AngleTransform"), Single)
        Me.rdoTopCentre.RootElement.FlipText = CType(resources.GetObject("rdoTopCentre.RootElement.FlipText"), Boolean)
        Me.rdoTopCentre.RootElement.Margin = CType(resources.GetObject("rdoTopCentre.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoTopCentre.RootElement.Padding = CType(resources.GetObject("rdoTopCentre.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoTopCentre.RootElement.Text = resources.GetString("rdoTopCentre.RootElement.Text")
        Me.rdoTopCentre.RootElement.TextOrientation = CType(resources.GetObject("rdoTopCentre.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoTopRight
        '
        Me.rdoTopRight.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoTopRight, "rdoTopRight")
        Me.rdoTopRight.Name = "rdoTopRight"
        '
        '
        '
        Me.rdoTopRight.RootElement.AccessibleDescription = resources.GetString("rdoTopRight.RootElement.AccessibleDescription")
        Me.rdoTopRight.RootElement.AccessibleName = resources.GetString("rdoTopRight.RootElement.AccessibleName")
        Me.rdoTopRight.RootElement.Alignment = CType(resources.GetObject("rdoTopRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoTopRight.RootElement.AngleTransform = CType(resources.GetObject("rdoTopRight.RootElement.AngleTransform"), Single)
        Me.rdoTopRight.RootElement.FlipText = CType(resources.GetObject("rdoTopRight.RootElement.FlipText"), Boolean)
        Me.rdoTopRight.RootElement.Margin = CType(resources.GetObject("rdoTopRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoTopRight.RootElement.Padding = CType(resources.GetObject("rdoTopRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoTopRight.RootElement.Text = resources.GetString("rdoTopRight.RootElement.Text")
        Me.rdoTopRight.RootElement.TextOrientation = CType(resources.GetObject("rdoTopRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoCenterLeft
        '
        Me.rdoCenterLeft.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoCenterLeft, "rdoCenterLeft")
        Me.rdoCenterLeft.Name = "rdoCenterLeft"
        '
        '
        '
        Me.rdoCenterLeft.RootElement.AccessibleDescription = resources.GetString("rdoCenterLeft.RootElement.AccessibleDescription")
        Me.rdoCenterLeft.RootElement.AccessibleName = resources.GetString("rdoCenterLeft.RootElement.AccessibleName")
        Me.rdoCenterLeft.RootElement.Alignment = CType(resources.GetObject("rdoCenterLeft.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoCenterLeft.RootElement.AngleTransform = CType(resources.GetObject("rdoCenterLeft.RootElement.AngleTransform"), Single)
        Me.rdoCenterLeft.RootElement.FlipText = CType(resources.GetObject("rdoCenterLeft.RootElement.FlipText"), Boolean)
        Me.rdoCenterLeft.RootElement.Margin = CType(resources.GetObject("rdoCenterLeft.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoCenterLeft.RootElement.Padding = CType(resources.GetObject("rdoCenterLeft.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoCenterLeft.RootElement.Text = resources.GetString("rdoCenterLeft.RootElement.Text")
        Me.rdoCenterLeft.RootElement.TextOrientation = CType(resources.GetObject("rdoCenterLeft.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoCenterRight
        '
        Me.rdoCenterRight.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoCenterRight, "rdoCenterRight")
        Me.rdoCenterRight.Name = "rdoCenterRight"
        '
        '
        '
        Me.rdoCenterRight.RootElement.AccessibleDescription = resources.GetString("rdoCenterRight.RootElement.AccessibleDescription")
        Me.rdoCenterRight.RootElement.AccessibleName = resources.GetString("rdoCenterRight.RootElement.AccessibleName")
        Me.rdoCenterRight.RootElement.Alignment = CType(resources.GetObject("rdoCenterRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoCenterRight.RootElement.AngleTransform = CType(resources.GetObject("rdoCenterRight.RootElement.AngleTransform"), Single)
        Me.rdoCenterRight.RootElement.FlipText = CType(resources.GetObject("rdoCenterRight.RootElement.FlipText"), Boolean)
        Me.rdoCenterRight.RootElement.Margin = CType(resources.GetObject("rdoCenterRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoCenterRight.RootElement.Padding = CType(resources.GetObject("rdoCenterRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoCenterRight.RootElement.Text = resources.GetString("rdoCenterRight.RootElement.Text")
        Me.rdoCenterRight.RootElement.TextOrientation = CType(resources.GetObject("rdoCenterRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoBottomLeft
        '
        Me.rdoBottomLeft.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoBottomLeft, "rdoBottomLeft")
        Me.rdoBottomLeft.Name = "rdoBottomLeft"
        '
        '
        '
        Me.rdoBottomLeft.RootElement.AccessibleDescription = resources.GetString("rdoBottomLeft.RootElement.AccessibleDescription")
        Me.rdoBottomLeft.RootElement.AccessibleName = resources.GetString("rdoBottomLeft.RootElement.AccessibleName")
        Me.rdoBottomLeft.RootElement.Alignment = CType(resources.GetObject("rdoBottomLeft.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoBottomLeft.RootElement.AngleTransform = CType(resources.GetObject("rdoBottomLeft.RootElement.AngleTransform"), Single)
        Me.rdoBottomLeft.RootElement.FlipText = CType(resources.GetObject("rdoBottomLeft.RootElement.FlipText"), Boolean)
        Me.rdoBottomLeft.RootElement.Margin = CType(resources.GetObject("rdoBottomLeft.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoBottomLeft.RootElement.Padding = CType(resources.GetObject("rdoBottomLeft.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoBottomLeft.RootElement.Text = resources.GetString("rdoBottomLeft.RootElement.Text")
        Me.rdoBottomLeft.RootElement.TextOrientation = CType(resources.GetObject("rdoBottomLeft.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'tPreference
        '
        Me.tPreference.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tPreference, "tPreference")
        Me.tPreference.Controls.Add(Me.chkstarAmountinWords)
        Me.tPreference.Controls.Add(Me.chkstarAmount)
        Me.tPreference.Controls.Add(Me.chkprintAllCapt)
        Me.tPreference.Controls.Add(Me.chkstarPayee)
        Me.tPreference.Name = "tPreference"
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
        CType(Me.chkstarAmountinWords.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text1")
        CType(Me.chkstarAmountinWords.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Shape = Me.EllipseShape1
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
        CType(Me.chkstarAmount.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text2")
        CType(Me.chkstarAmount.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Shape = Me.EllipseShape1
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
        CType(Me.chkprintAllCapt.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text3")
        CType(Me.chkprintAllCapt.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Shape = Me.EllipseShape1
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
        CType(Me.chkstarPayee.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Text = resources.GetString("resource.Text4")
        CType(Me.chkstarPayee.GetChildAt(0), Telerik.WinControls.UI.RadCheckBoxElement).Shape = Me.EllipseShape1
        '
        'gSelectBank
        '
        Me.gSelectBank.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gSelectBank.BackColor = System.Drawing.Color.Transparent
        Me.gSelectBank.CausesValidation = False
        Me.gSelectBank.Controls.Add(Me.ddlBank)
        Me.gSelectBank.Controls.Add(Me.btnImport)
        Me.gSelectBank.Controls.Add(Me.btnExport)
        Me.gSelectBank.Controls.Add(Me.btnExportAll)
        Me.gSelectBank.Controls.Add(Me.btnEdit)
        Me.gSelectBank.Controls.Add(Me.lblShow)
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
        'lblShow
        '
        resources.ApplyResources(Me.lblShow, "lblShow")
        Me.lblShow.Name = "lblShow"
        '
        '
        '
        Me.lblShow.RootElement.AccessibleDescription = resources.GetString("lblShow.RootElement.AccessibleDescription")
        Me.lblShow.RootElement.AccessibleName = resources.GetString("lblShow.RootElement.AccessibleName")
        Me.lblShow.RootElement.Alignment = CType(resources.GetObject("lblShow.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblShow.RootElement.AngleTransform = CType(resources.GetObject("lblShow.RootElement.AngleTransform"), Single)
        Me.lblShow.RootElement.FlipText = CType(resources.GetObject("lblShow.RootElement.FlipText"), Boolean)
        Me.lblShow.RootElement.Margin = CType(resources.GetObject("lblShow.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblShow.RootElement.Padding = CType(resources.GetObject("lblShow.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblShow.RootElement.Text = resources.GetString("lblShow.RootElement.Text")
        Me.lblShow.RootElement.TextOrientation = CType(resources.GetObject("lblShow.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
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
        'pButton
        '
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnClose)
        Me.pButton.Controls.Add(Me.btnDelete)
        Me.pButton.Controls.Add(Me.btnCancel)
        Me.pButton.Controls.Add(Me.btnSave)
        Me.pButton.Controls.Add(Me.btnPreview)
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.Name = "pButton"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        '
        '
        Me.btnClose.RootElement.AccessibleDescription = resources.GetString("btnClose.RootElement.AccessibleDescription")
        Me.btnClose.RootElement.AccessibleName = resources.GetString("btnClose.RootElement.AccessibleName")
        Me.btnClose.RootElement.Alignment = CType(resources.GetObject("btnClose.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnClose.RootElement.AngleTransform = CType(resources.GetObject("btnClose.RootElement.AngleTransform"), Single)
        Me.btnClose.RootElement.FlipText = CType(resources.GetObject("btnClose.RootElement.FlipText"), Boolean)
        Me.btnClose.RootElement.Margin = CType(resources.GetObject("btnClose.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Text = resources.GetString("btnClose.RootElement.Text")
        Me.btnClose.RootElement.TextOrientation = CType(resources.GetObject("btnClose.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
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
        'lnklblVideo
        '
        resources.ApplyResources(Me.lnklblVideo, "lnklblVideo")
        Me.lnklblVideo.BackColor = System.Drawing.Color.Transparent
        Me.lnklblVideo.Name = "lnklblVideo"
        Me.lnklblVideo.TabStop = True
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'UCHeight
        '
        resources.ApplyResources(Me.UCHeight, "UCHeight")
        Me.UCHeight.Name = "UCHeight"
        '
        'UCWidth
        '
        resources.ApplyResources(Me.UCWidth, "UCWidth")
        Me.UCWidth.Name = "UCWidth"
        '
        'UCY
        '
        resources.ApplyResources(Me.UCY, "UCY")
        Me.UCY.Name = "UCY"
        '
        'UCX
        '
        resources.ApplyResources(Me.UCX, "UCX")
        Me.UCX.Name = "UCX"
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
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lnklblVideo)
        Me.Controls.Add(Me.pButton)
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
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelectImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSetting.ResumeLayout(False)
        Me.tGeneralSetting.ResumeLayout(False)
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.RadGroupBox1.PerformLayout()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gOrientation.ResumeLayout(False)
        CType(Me.rdoLandscape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoPotriat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gGrid.ResumeLayout(False)
        Me.gGrid.PerformLayout()
        CType(Me.chksnaptogrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gFont.ResumeLayout(False)
        Me.gFont.PerformLayout()
        CType(Me.gChqImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gChqImage.ResumeLayout(False)
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tQuickAlign.ResumeLayout(False)
        CType(Me.rdoBottomRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoBottomCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox5.ResumeLayout(False)
        Me.RadGroupBox5.PerformLayout()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBottonR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBottomC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBottomL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCenterR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCenterL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTopR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTopC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTopL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoTopLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoTopCentre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoTopRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoCenterLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoCenterRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoBottomLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tPreference.ResumeLayout(False)
        Me.tPreference.PerformLayout()
        CType(Me.chkstarAmountinWords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkstarAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkprintAllCapt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkstarPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gSelectBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gSelectBank.ResumeLayout(False)
        Me.gSelectBank.PerformLayout()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExportAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGrid.ResumeLayout(False)
        Me.pButton.ResumeLayout(False)
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
