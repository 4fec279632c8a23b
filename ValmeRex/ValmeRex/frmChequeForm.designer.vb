Namespace ValmeRex
Partial Class frmChequeForm
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChequeForm))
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
        Me.rdoDateFormat3 = New Telerik.WinControls.UI.RadRadioButton()
        Me.gOrientation = New Telerik.WinControls.UI.RadGroupBox()
        Me.rdoLandscape = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoPotriat = New Telerik.WinControls.UI.RadRadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoDateFormat4 = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDateFormat2 = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDateFormat1 = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDefaultDate = New Telerik.WinControls.UI.RadRadioButton()
        Me.tPreference = New System.Windows.Forms.TabPage()
        Me.ckbcentsinnumber = New Telerik.WinControls.UI.RadCheckBox()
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
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.gChqImage = New Telerik.WinControls.UI.RadGroupBox()
        Me.btnSelectImage = New Telerik.WinControls.UI.RadButton()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.lblRight = New System.Windows.Forms.Label()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.lblBottom = New System.Windows.Forms.Label()
        Me.gFont = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadDropDownButton1 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.mnuAll = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuRecipient = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuAmt = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuAmountinWords = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuDate = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuCompany = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuAuthPerson = New Telerik.WinControls.UI.RadMenuItem()
        Me.lblTop = New System.Windows.Forms.Label()
        Me.btnNewBottom = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnExportAll = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnPreview = New Telerik.WinControls.UI.RadButton()
        Me.ddlBank = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnEdit = New Telerik.WinControls.UI.RadButton()
        Me.lnkDownloadVideo = New System.Windows.Forms.LinkLabel()
        Me.lnklblVideo = New System.Windows.Forms.LinkLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.pGrid = New Telerik.WinControls.UI.RadPanel()
        Me.rdoDefaultFormat = New Telerik.WinControls.UI.RadRadioButton()
        Me.btnImport = New Telerik.WinControls.UI.RadButton()
        Me.objopendialog = New System.Windows.Forms.OpenFileDialog()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gSelectBank = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.UCHeight = New ValmeRex.NumericControl()
        Me.UCWidth = New ValmeRex.NumericControl()
        Me.btnNewLeft = New Telerik.WinControls.UI.RadButton()
        Me.btnNewTopLeft = New Telerik.WinControls.UI.RadButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSignUpload = New Telerik.WinControls.UI.RadButton()
        Me.lblQuickAlign = New Telerik.WinControls.UI.RadLabel()
        Me.btnNewTopRight = New Telerik.WinControls.UI.RadButton()
        Me.btnNewBottomRight = New Telerik.WinControls.UI.RadButton()
        Me.btnNewTop = New Telerik.WinControls.UI.RadButton()
        Me.btnNewRight = New Telerik.WinControls.UI.RadButton()
        Me.btnNewCenterLeft = New Telerik.WinControls.UI.RadButton()
        Me.btnNewBottomLeft = New Telerik.WinControls.UI.RadButton()
        Me.btnNewCenterRight = New Telerik.WinControls.UI.RadButton()
        Me.RadGroupBox3 = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox()
        Me.chkuploadsign = New Telerik.WinControls.UI.RadCheckBox()
        Me.tGeneralSetting = New System.Windows.Forms.TabPage()
        Me.tbSetting = New System.Windows.Forms.TabControl()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CustomRuler1 = New ValmeRex.CustomRuler()
        Me.pLayout.SuspendLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDateFormat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gOrientation.SuspendLayout()
        CType(Me.rdoLandscape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoPotriat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.rdoDateFormat4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDateFormat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDateFormat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDefaultDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tPreference.SuspendLayout()
        CType(Me.ckbcentsinnumber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gChqImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gChqImage.SuspendLayout()
        CType(Me.btnSelectImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gFont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gFont.SuspendLayout()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExportAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGrid.SuspendLayout()
        CType(Me.rdoDefaultFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.gSelectBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gSelectBank.SuspendLayout()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.btnNewLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewTopLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSignUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQuickAlign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewTopRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewBottomRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewCenterLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewBottomLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewCenterRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox3.SuspendLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox2.SuspendLayout()
        CType(Me.chkuploadsign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tGeneralSetting.SuspendLayout()
        Me.tbSetting.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pLayout
        '
        Me.pLayout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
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
        Me.pLayout.Location = New System.Drawing.Point(15, 20)
        Me.pLayout.Name = "pLayout"
        Me.pLayout.Size = New System.Drawing.Size(751, 322)
        Me.pLayout.TabIndex = 0
        Me.pLayout.Visible = False
        '
        'CS
        '
        Me.CS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CS.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.CS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CS.Location = New System.Drawing.Point(590, 63)
        Me.CS.Name = "CS"
        Me.CS.Size = New System.Drawing.Size(26, 27)
        Me.CS.TabIndex = 21
        Me.CS.Text = ","
        Me.CS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fm
        '
        Me.fm.BackColor = System.Drawing.Color.White
        Me.fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fm.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.fm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fm.Location = New System.Drawing.Point(466, 57)
        Me.fm.Name = "fm"
        Me.fm.Size = New System.Drawing.Size(80, 27)
        Me.fm.TabIndex = 20
        Me.fm.Text = "FM"
        Me.fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDigitalSignature
        '
        Me.lblDigitalSignature.BackColor = System.Drawing.Color.Transparent
        Me.lblDigitalSignature.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDigitalSignature.Location = New System.Drawing.Point(429, 224)
        Me.lblDigitalSignature.Name = "lblDigitalSignature"
        Me.lblDigitalSignature.Size = New System.Drawing.Size(154, 67)
        Me.lblDigitalSignature.TabIndex = 19
        Me.lblDigitalSignature.TabStop = False
        '
        'lblY3
        '
        Me.lblY3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblY3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblY3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblY3.Location = New System.Drawing.Point(636, 18)
        Me.lblY3.Name = "lblY3"
        Me.lblY3.Size = New System.Drawing.Size(25, 27)
        Me.lblY3.TabIndex = 17
        Me.lblY3.Text = "Y3"
        Me.lblY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblY4
        '
        Me.lblY4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblY4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblY4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblY4.Location = New System.Drawing.Point(656, 18)
        Me.lblY4.Name = "lblY4"
        Me.lblY4.Size = New System.Drawing.Size(25, 27)
        Me.lblY4.TabIndex = 16
        Me.lblY4.Text = "Y4"
        Me.lblY4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM3
        '
        Me.lblM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblM3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblM3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblM3.Location = New System.Drawing.Point(546, 18)
        Me.lblM3.Name = "lblM3"
        Me.lblM3.Size = New System.Drawing.Size(25, 27)
        Me.lblM3.TabIndex = 15
        Me.lblM3.Text = "M3"
        Me.lblM3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSeparator2
        '
        Me.lblSeparator2.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSeparator2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lblSeparator2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSeparator2.Location = New System.Drawing.Point(573, 17)
        Me.lblSeparator2.Name = "lblSeparator2"
        Me.lblSeparator2.Size = New System.Drawing.Size(15, 30)
        Me.lblSeparator2.TabIndex = 14
        Me.lblSeparator2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSeparator2.Visible = False
        '
        'lblSeparator1
        '
        Me.lblSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSeparator1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lblSeparator1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSeparator1.Location = New System.Drawing.Point(476, 17)
        Me.lblSeparator1.Name = "lblSeparator1"
        Me.lblSeparator1.Size = New System.Drawing.Size(15, 30)
        Me.lblSeparator1.TabIndex = 13
        Me.lblSeparator1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSeparator1.Visible = False
        '
        'lblLine
        '
        Me.lblLine.AutoSize = False
        Me.lblLine.BackColor = System.Drawing.Color.Black
        Me.lblLine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lblLine.Location = New System.Drawing.Point(425, 87)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.RootElement.AccessibleDescription = Nothing
        Me.lblLine.RootElement.AccessibleName = Nothing
        Me.lblLine.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.lblLine.RootElement.AngleTransform = 0!
        Me.lblLine.RootElement.FlipText = False
        Me.lblLine.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLine.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.lblLine.RootElement.Text = Nothing
        Me.lblLine.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.lblLine.Size = New System.Drawing.Size(60, 3)
        Me.lblLine.TabIndex = 1
        Me.lblLine.TextWrap = False
        '
        'lblAuthorizedPerson
        '
        Me.lblAuthorizedPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAuthorizedPerson.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAuthorizedPerson.Location = New System.Drawing.Point(425, 148)
        Me.lblAuthorizedPerson.Name = "lblAuthorizedPerson"
        Me.lblAuthorizedPerson.Size = New System.Drawing.Size(191, 23)
        Me.lblAuthorizedPerson.TabIndex = 12
        Me.lblAuthorizedPerson.Text = "Authorized Signatory"
        '
        'lblCompany
        '
        Me.lblCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCompany.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCompany.Location = New System.Drawing.Point(425, 115)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(191, 23)
        Me.lblCompany.TabIndex = 11
        Me.lblCompany.Text = "Show Company Name"
        '
        'lblACPay
        '
        Me.lblACPay.AutoSize = True
        Me.lblACPay.BackColor = System.Drawing.Color.Transparent
        Me.lblACPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblACPay.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold)
        Me.lblACPay.ForeColor = System.Drawing.Color.Red
        Me.lblACPay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblACPay.Location = New System.Drawing.Point(58, 24)
        Me.lblACPay.Name = "lblACPay"
        Me.lblACPay.Size = New System.Drawing.Size(190, 13)
        Me.lblACPay.TabIndex = 10
        Me.lblACPay.Text = "NOT NEGOTIABLE A/C PAYEE ONLY"
        '
        'lblAmount
        '
        Me.lblAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAmount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAmount.Location = New System.Drawing.Point(424, 198)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(191, 23)
        Me.lblAmount.TabIndex = 9
        Me.lblAmount.Text = "0.00"
        '
        'lblAmountWord2
        '
        Me.lblAmountWord2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAmountWord2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAmountWord2.Location = New System.Drawing.Point(58, 181)
        Me.lblAmountWord2.Name = "lblAmountWord2"
        Me.lblAmountWord2.Size = New System.Drawing.Size(277, 23)
        Me.lblAmountWord2.TabIndex = 8
        Me.lblAmountWord2.Text = "Amount in Words#2"
        '
        'lblAmountWord1
        '
        Me.lblAmountWord1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAmountWord1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAmountWord1.Location = New System.Drawing.Point(58, 148)
        Me.lblAmountWord1.Name = "lblAmountWord1"
        Me.lblAmountWord1.Size = New System.Drawing.Size(277, 23)
        Me.lblAmountWord1.TabIndex = 7
        Me.lblAmountWord1.Text = "Amount in Words#1"
        '
        'lblY1
        '
        Me.lblY1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblY1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblY1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblY1.Location = New System.Drawing.Point(590, 18)
        Me.lblY1.Name = "lblY1"
        Me.lblY1.Size = New System.Drawing.Size(25, 27)
        Me.lblY1.TabIndex = 6
        Me.lblY1.Text = "Y1"
        Me.lblY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblY2
        '
        Me.lblY2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblY2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblY2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblY2.Location = New System.Drawing.Point(611, 18)
        Me.lblY2.Name = "lblY2"
        Me.lblY2.Size = New System.Drawing.Size(25, 27)
        Me.lblY2.TabIndex = 5
        Me.lblY2.Text = "Y2"
        Me.lblY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD2
        '
        Me.lblD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblD2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblD2.Location = New System.Drawing.Point(452, 18)
        Me.lblD2.Name = "lblD2"
        Me.lblD2.Size = New System.Drawing.Size(25, 27)
        Me.lblD2.TabIndex = 4
        Me.lblD2.Text = "D2"
        Me.lblD2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM1
        '
        Me.lblM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblM1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblM1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblM1.Location = New System.Drawing.Point(496, 18)
        Me.lblM1.Name = "lblM1"
        Me.lblM1.Size = New System.Drawing.Size(25, 27)
        Me.lblM1.TabIndex = 3
        Me.lblM1.Text = "M1"
        Me.lblM1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM2
        '
        Me.lblM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblM2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblM2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblM2.Location = New System.Drawing.Point(521, 18)
        Me.lblM2.Name = "lblM2"
        Me.lblM2.Size = New System.Drawing.Size(25, 27)
        Me.lblM2.TabIndex = 2
        Me.lblM2.Text = "M2"
        Me.lblM2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD1
        '
        Me.lblD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblD1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblD1.Location = New System.Drawing.Point(425, 18)
        Me.lblD1.Name = "lblD1"
        Me.lblD1.Size = New System.Drawing.Size(26, 27)
        Me.lblD1.TabIndex = 1
        Me.lblD1.Text = "D1"
        Me.lblD1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRecipient
        '
        Me.lblRecipient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRecipient.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRecipient.Location = New System.Drawing.Point(58, 115)
        Me.lblRecipient.Name = "lblRecipient"
        Me.lblRecipient.Size = New System.Drawing.Size(277, 23)
        Me.lblRecipient.TabIndex = 0
        Me.lblRecipient.Text = "Recipient"
        '
        'rdoDateFormat3
        '
        Me.rdoDateFormat3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoDateFormat3.Location = New System.Drawing.Point(4, 93)
        Me.rdoDateFormat3.Name = "rdoDateFormat3"
        Me.rdoDateFormat3.RootElement.AccessibleDescription = Nothing
        Me.rdoDateFormat3.RootElement.AccessibleName = Nothing
        Me.rdoDateFormat3.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDateFormat3.RootElement.AngleTransform = 0!
        Me.rdoDateFormat3.RootElement.FlipText = False
        Me.rdoDateFormat3.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat3.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat3.RootElement.Text = Nothing
        Me.rdoDateFormat3.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDateFormat3.Size = New System.Drawing.Size(260, 18)
        Me.rdoDateFormat3.TabIndex = 6
        Me.rdoDateFormat3.Text = "DD MMM YYYY ( 25 Sep 2012)"
        '
        'gOrientation
        '
        Me.gOrientation.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gOrientation.Controls.Add(Me.rdoLandscape)
        Me.gOrientation.Controls.Add(Me.rdoPotriat)
        Me.gOrientation.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gOrientation.FooterImageIndex = -1
        Me.gOrientation.FooterImageKey = ""
        Me.gOrientation.HeaderImageIndex = -1
        Me.gOrientation.HeaderImageKey = ""
        Me.gOrientation.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gOrientation.HeaderText = "Orientation"
        Me.gOrientation.Location = New System.Drawing.Point(186, 3)
        Me.gOrientation.Name = "gOrientation"
        Me.gOrientation.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gOrientation.RootElement.AccessibleDescription = Nothing
        Me.gOrientation.RootElement.AccessibleName = Nothing
        Me.gOrientation.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.gOrientation.RootElement.AngleTransform = 0!
        Me.gOrientation.RootElement.FlipText = False
        Me.gOrientation.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.gOrientation.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gOrientation.RootElement.Text = Nothing
        Me.gOrientation.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.gOrientation.Size = New System.Drawing.Size(110, 70)
        Me.gOrientation.TabIndex = 7
        Me.gOrientation.Text = "Orientation"
        '
        'rdoLandscape
        '
        Me.rdoLandscape.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoLandscape.Location = New System.Drawing.Point(11, 42)
        Me.rdoLandscape.Name = "rdoLandscape"
        Me.rdoLandscape.RootElement.AccessibleDescription = Nothing
        Me.rdoLandscape.RootElement.AccessibleName = Nothing
        Me.rdoLandscape.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoLandscape.RootElement.AngleTransform = 0!
        Me.rdoLandscape.RootElement.FlipText = False
        Me.rdoLandscape.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoLandscape.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoLandscape.RootElement.Text = Nothing
        Me.rdoLandscape.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoLandscape.Size = New System.Drawing.Size(85, 18)
        Me.rdoLandscape.TabIndex = 9
        Me.rdoLandscape.Text = "Landscape"
        '
        'rdoPotriat
        '
        Me.rdoPotriat.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoPotriat.Location = New System.Drawing.Point(11, 19)
        Me.rdoPotriat.Name = "rdoPotriat"
        Me.rdoPotriat.RootElement.AccessibleDescription = Nothing
        Me.rdoPotriat.RootElement.AccessibleName = Nothing
        Me.rdoPotriat.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoPotriat.RootElement.AngleTransform = 0!
        Me.rdoPotriat.RootElement.FlipText = False
        Me.rdoPotriat.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoPotriat.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoPotriat.RootElement.Text = Nothing
        Me.rdoPotriat.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoPotriat.Size = New System.Drawing.Size(79, 18)
        Me.rdoPotriat.TabIndex = 8
        Me.rdoPotriat.TabStop = True
        Me.rdoPotriat.Text = "Portrait"
        Me.rdoPotriat.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoDateFormat4)
        Me.GroupBox2.Controls.Add(Me.rdoDateFormat3)
        Me.GroupBox2.Controls.Add(Me.rdoDateFormat2)
        Me.GroupBox2.Controls.Add(Me.rdoDateFormat1)
        Me.GroupBox2.Controls.Add(Me.rdoDefaultDate)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(458, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(287, 147)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Date Format"
        '
        'rdoDateFormat4
        '
        Me.rdoDateFormat4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoDateFormat4.Location = New System.Drawing.Point(5, 117)
        Me.rdoDateFormat4.Name = "rdoDateFormat4"
        Me.rdoDateFormat4.RootElement.AccessibleDescription = Nothing
        Me.rdoDateFormat4.RootElement.AccessibleName = Nothing
        Me.rdoDateFormat4.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDateFormat4.RootElement.AngleTransform = 0!
        Me.rdoDateFormat4.RootElement.FlipText = False
        Me.rdoDateFormat4.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat4.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat4.RootElement.Text = Nothing
        Me.rdoDateFormat4.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDateFormat4.Size = New System.Drawing.Size(265, 18)
        Me.rdoDateFormat4.TabIndex = 7
        Me.rdoDateFormat4.Text = "MMMM DD YYYY ( Septemper 28, 2012)"
        '
        'rdoDateFormat2
        '
        Me.rdoDateFormat2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoDateFormat2.Location = New System.Drawing.Point(4, 69)
        Me.rdoDateFormat2.Name = "rdoDateFormat2"
        Me.rdoDateFormat2.RootElement.AccessibleDescription = Nothing
        Me.rdoDateFormat2.RootElement.AccessibleName = Nothing
        Me.rdoDateFormat2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDateFormat2.RootElement.AngleTransform = 0!
        Me.rdoDateFormat2.RootElement.FlipText = False
        Me.rdoDateFormat2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat2.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat2.RootElement.Text = Nothing
        Me.rdoDateFormat2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDateFormat2.Size = New System.Drawing.Size(190, 18)
        Me.rdoDateFormat2.TabIndex = 5
        Me.rdoDateFormat2.Text = "DD MMM YY ( 25 Sep 12)"
        '
        'rdoDateFormat1
        '
        Me.rdoDateFormat1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoDateFormat1.Location = New System.Drawing.Point(4, 45)
        Me.rdoDateFormat1.Name = "rdoDateFormat1"
        Me.rdoDateFormat1.RootElement.AccessibleDescription = Nothing
        Me.rdoDateFormat1.RootElement.AccessibleName = Nothing
        Me.rdoDateFormat1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDateFormat1.RootElement.AngleTransform = 0!
        Me.rdoDateFormat1.RootElement.FlipText = False
        Me.rdoDateFormat1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat1.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDateFormat1.RootElement.Text = Nothing
        Me.rdoDateFormat1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDateFormat1.Size = New System.Drawing.Size(198, 18)
        Me.rdoDateFormat1.TabIndex = 4
        Me.rdoDateFormat1.Text = "DD MM YYYY ( 25 09 2012)"
        '
        'rdoDefaultDate
        '
        Me.rdoDefaultDate.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoDefaultDate.Location = New System.Drawing.Point(4, 21)
        Me.rdoDefaultDate.Name = "rdoDefaultDate"
        Me.rdoDefaultDate.RootElement.AccessibleDescription = Nothing
        Me.rdoDefaultDate.RootElement.AccessibleName = Nothing
        Me.rdoDefaultDate.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDefaultDate.RootElement.AngleTransform = 0!
        Me.rdoDefaultDate.RootElement.FlipText = False
        Me.rdoDefaultDate.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDefaultDate.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDefaultDate.RootElement.Text = Nothing
        Me.rdoDefaultDate.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDefaultDate.Size = New System.Drawing.Size(190, 18)
        Me.rdoDefaultDate.TabIndex = 3
        Me.rdoDefaultDate.TabStop = True
        Me.rdoDefaultDate.Text = "DD MM YY ( 25 09 12)"
        Me.rdoDefaultDate.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'tPreference
        '
        Me.tPreference.BackColor = System.Drawing.Color.Transparent
        Me.tPreference.BackgroundImage = CType(resources.GetObject("tPreference.BackgroundImage"), System.Drawing.Image)
        Me.tPreference.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tPreference.Controls.Add(Me.ckbcentsinnumber)
        Me.tPreference.Controls.Add(Me.GroupBox2)
        Me.tPreference.Controls.Add(Me.chkShowGrid)
        Me.tPreference.Controls.Add(Me.GroupBox1)
        Me.tPreference.Controls.Add(Me.chkShowACPayeeOnly)
        Me.tPreference.Controls.Add(Me.chkAuthSignatory)
        Me.tPreference.Controls.Add(Me.chkCompany)
        Me.tPreference.Controls.Add(Me.chkstarAmountinWords)
        Me.tPreference.Controls.Add(Me.chkstarAmount)
        Me.tPreference.Controls.Add(Me.chkprintAllCapt)
        Me.tPreference.Controls.Add(Me.chkstarPayee)
        Me.tPreference.Location = New System.Drawing.Point(4, 23)
        Me.tPreference.Name = "tPreference"
        Me.tPreference.Size = New System.Drawing.Size(961, 223)
        Me.tPreference.TabIndex = 2
        Me.tPreference.Text = "  Preferences"
        '
        'ckbcentsinnumber
        '
        Me.ckbcentsinnumber.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ckbcentsinnumber.Location = New System.Drawing.Point(2, 131)
        Me.ckbcentsinnumber.Name = "ckbcentsinnumber"
        Me.ckbcentsinnumber.RootElement.AccessibleDescription = Nothing
        Me.ckbcentsinnumber.RootElement.AccessibleName = Nothing
        Me.ckbcentsinnumber.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.ckbcentsinnumber.RootElement.AngleTransform = 0!
        Me.ckbcentsinnumber.RootElement.FlipText = False
        Me.ckbcentsinnumber.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.ckbcentsinnumber.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.ckbcentsinnumber.RootElement.Text = Nothing
        Me.ckbcentsinnumber.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.ckbcentsinnumber.Size = New System.Drawing.Size(132, 17)
        Me.ckbcentsinnumber.TabIndex = 33
        Me.ckbcentsinnumber.Text = "Print Cents In Number"
        CType(Me.ckbcentsinnumber.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Print Cents In Number"
        '
        'chkShowGrid
        '
        Me.chkShowGrid.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkShowGrid.Location = New System.Drawing.Point(246, 20)
        Me.chkShowGrid.Name = "chkShowGrid"
        Me.chkShowGrid.RootElement.AccessibleDescription = Nothing
        Me.chkShowGrid.RootElement.AccessibleName = Nothing
        Me.chkShowGrid.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkShowGrid.RootElement.AngleTransform = 0!
        Me.chkShowGrid.RootElement.FlipText = False
        Me.chkShowGrid.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkShowGrid.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkShowGrid.RootElement.Text = Nothing
        Me.chkShowGrid.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkShowGrid.Size = New System.Drawing.Size(71, 17)
        Me.chkShowGrid.TabIndex = 30
        Me.chkShowGrid.TabStop = False
        Me.chkShowGrid.Text = "Show Grid"
        Me.chkShowGrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        CType(Me.chkShowGrid.GetChildAt(0), Telerik.WinControls.UI.RadToggleButtonElement).ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        CType(Me.chkShowGrid.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Show Grid"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoNone)
        Me.GroupBox1.Controls.Add(Me.rdoDash)
        Me.GroupBox1.Controls.Add(Me.rdoSlash)
        Me.GroupBox1.Controls.Add(Me.rdoDot)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(751, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 100)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date Separator"
        '
        'rdoNone
        '
        Me.rdoNone.Location = New System.Drawing.Point(10, 79)
        Me.rdoNone.Name = "rdoNone"
        Me.rdoNone.RootElement.AccessibleDescription = Nothing
        Me.rdoNone.RootElement.AccessibleName = Nothing
        Me.rdoNone.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoNone.RootElement.AngleTransform = 0!
        Me.rdoNone.RootElement.FlipText = False
        Me.rdoNone.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoNone.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoNone.RootElement.Text = Nothing
        Me.rdoNone.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoNone.Size = New System.Drawing.Size(110, 18)
        Me.rdoNone.TabIndex = 3
        Me.rdoNone.TabStop = True
        Me.rdoNone.Text = "None"
        Me.rdoNone.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'rdoDash
        '
        Me.rdoDash.Location = New System.Drawing.Point(9, 60)
        Me.rdoDash.Name = "rdoDash"
        Me.rdoDash.RootElement.AccessibleDescription = Nothing
        Me.rdoDash.RootElement.AccessibleName = Nothing
        Me.rdoDash.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDash.RootElement.AngleTransform = 0!
        Me.rdoDash.RootElement.FlipText = False
        Me.rdoDash.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDash.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDash.RootElement.Text = Nothing
        Me.rdoDash.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDash.Size = New System.Drawing.Size(110, 18)
        Me.rdoDash.TabIndex = 2
        Me.rdoDash.Text = """-"" ( 01-01-2012)"
        '
        'rdoSlash
        '
        Me.rdoSlash.Location = New System.Drawing.Point(9, 41)
        Me.rdoSlash.Name = "rdoSlash"
        Me.rdoSlash.RootElement.AccessibleDescription = Nothing
        Me.rdoSlash.RootElement.AccessibleName = Nothing
        Me.rdoSlash.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoSlash.RootElement.AngleTransform = 0!
        Me.rdoSlash.RootElement.FlipText = False
        Me.rdoSlash.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSlash.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoSlash.RootElement.Text = Nothing
        Me.rdoSlash.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoSlash.Size = New System.Drawing.Size(110, 18)
        Me.rdoSlash.TabIndex = 1
        Me.rdoSlash.Text = """/"" ( 01/01/2012)"
        '
        'rdoDot
        '
        Me.rdoDot.Location = New System.Drawing.Point(9, 22)
        Me.rdoDot.Name = "rdoDot"
        Me.rdoDot.RootElement.AccessibleDescription = Nothing
        Me.rdoDot.RootElement.AccessibleName = Nothing
        Me.rdoDot.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDot.RootElement.AngleTransform = 0!
        Me.rdoDot.RootElement.FlipText = False
        Me.rdoDot.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDot.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDot.RootElement.Text = Nothing
        Me.rdoDot.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDot.Size = New System.Drawing.Size(110, 18)
        Me.rdoDot.TabIndex = 0
        Me.rdoDot.Text = """."" ( 01.01.2012)"
        '
        'chkShowACPayeeOnly
        '
        Me.chkShowACPayeeOnly.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkShowACPayeeOnly.Location = New System.Drawing.Point(246, 50)
        Me.chkShowACPayeeOnly.Name = "chkShowACPayeeOnly"
        Me.chkShowACPayeeOnly.RootElement.AccessibleDescription = Nothing
        Me.chkShowACPayeeOnly.RootElement.AccessibleName = Nothing
        Me.chkShowACPayeeOnly.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkShowACPayeeOnly.RootElement.AngleTransform = 0!
        Me.chkShowACPayeeOnly.RootElement.FlipText = False
        Me.chkShowACPayeeOnly.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkShowACPayeeOnly.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkShowACPayeeOnly.RootElement.Text = Nothing
        Me.chkShowACPayeeOnly.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkShowACPayeeOnly.Size = New System.Drawing.Size(206, 17)
        Me.chkShowACPayeeOnly.TabIndex = 27
        Me.chkShowACPayeeOnly.Text = "Show Not Negotiable A/C Payee Only"
        CType(Me.chkShowACPayeeOnly.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Show Not Negotiable A/C Payee Only"
        '
        'chkAuthSignatory
        '
        Me.chkAuthSignatory.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkAuthSignatory.Location = New System.Drawing.Point(246, 108)
        Me.chkAuthSignatory.Name = "chkAuthSignatory"
        Me.chkAuthSignatory.RootElement.AccessibleDescription = Nothing
        Me.chkAuthSignatory.RootElement.AccessibleName = Nothing
        Me.chkAuthSignatory.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkAuthSignatory.RootElement.AngleTransform = 0!
        Me.chkAuthSignatory.RootElement.FlipText = False
        Me.chkAuthSignatory.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkAuthSignatory.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkAuthSignatory.RootElement.Text = Nothing
        Me.chkAuthSignatory.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkAuthSignatory.Size = New System.Drawing.Size(155, 17)
        Me.chkAuthSignatory.TabIndex = 26
        Me.chkAuthSignatory.Text = "Show Authorized Signatory"
        CType(Me.chkAuthSignatory.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Show Authorized Signatory"
        '
        'chkCompany
        '
        Me.chkCompany.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkCompany.Location = New System.Drawing.Point(246, 80)
        Me.chkCompany.Name = "chkCompany"
        Me.chkCompany.RootElement.AccessibleDescription = Nothing
        Me.chkCompany.RootElement.AccessibleName = Nothing
        Me.chkCompany.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkCompany.RootElement.AngleTransform = 0!
        Me.chkCompany.RootElement.FlipText = False
        Me.chkCompany.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkCompany.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkCompany.RootElement.Text = Nothing
        Me.chkCompany.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkCompany.Size = New System.Drawing.Size(130, 17)
        Me.chkCompany.TabIndex = 25
        Me.chkCompany.Text = "Show Company Name"
        CType(Me.chkCompany.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Show Company Name"
        '
        'chkstarAmountinWords
        '
        Me.chkstarAmountinWords.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkstarAmountinWords.Location = New System.Drawing.Point(1, 80)
        Me.chkstarAmountinWords.Name = "chkstarAmountinWords"
        Me.chkstarAmountinWords.RootElement.AccessibleDescription = Nothing
        Me.chkstarAmountinWords.RootElement.AccessibleName = Nothing
        Me.chkstarAmountinWords.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkstarAmountinWords.RootElement.AngleTransform = 0!
        Me.chkstarAmountinWords.RootElement.FlipText = False
        Me.chkstarAmountinWords.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkstarAmountinWords.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkstarAmountinWords.RootElement.Text = Nothing
        Me.chkstarAmountinWords.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkstarAmountinWords.Size = New System.Drawing.Size(238, 17)
        Me.chkstarAmountinWords.TabIndex = 23
        Me.chkstarAmountinWords.Text = "Add *** before and after Amount In Words"
        CType(Me.chkstarAmountinWords.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Add *** before and after Amount In Words"
        '
        'chkstarAmount
        '
        Me.chkstarAmount.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkstarAmount.Location = New System.Drawing.Point(1, 50)
        Me.chkstarAmount.Name = "chkstarAmount"
        Me.chkstarAmount.RootElement.AccessibleDescription = Nothing
        Me.chkstarAmount.RootElement.AccessibleName = Nothing
        Me.chkstarAmount.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkstarAmount.RootElement.AngleTransform = 0!
        Me.chkstarAmount.RootElement.FlipText = False
        Me.chkstarAmount.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkstarAmount.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkstarAmount.RootElement.Text = Nothing
        Me.chkstarAmount.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkstarAmount.Size = New System.Drawing.Size(190, 17)
        Me.chkstarAmount.TabIndex = 22
        Me.chkstarAmount.Text = "Add *** Before and After Amount"
        CType(Me.chkstarAmount.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Add *** Before and After Amount"
        '
        'chkprintAllCapt
        '
        Me.chkprintAllCapt.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkprintAllCapt.Location = New System.Drawing.Point(1, 108)
        Me.chkprintAllCapt.Name = "chkprintAllCapt"
        Me.chkprintAllCapt.RootElement.AccessibleDescription = Nothing
        Me.chkprintAllCapt.RootElement.AccessibleName = Nothing
        Me.chkprintAllCapt.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkprintAllCapt.RootElement.AngleTransform = 0!
        Me.chkprintAllCapt.RootElement.FlipText = False
        Me.chkprintAllCapt.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkprintAllCapt.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkprintAllCapt.RootElement.Text = Nothing
        Me.chkprintAllCapt.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkprintAllCapt.Size = New System.Drawing.Size(236, 17)
        Me.chkprintAllCapt.TabIndex = 24
        Me.chkprintAllCapt.Text = "Print Amount in Words in all Capital Letters"
        CType(Me.chkprintAllCapt.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Print Amount in Words in all Capital Letters"
        '
        'chkstarPayee
        '
        Me.chkstarPayee.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkstarPayee.Location = New System.Drawing.Point(1, 20)
        Me.chkstarPayee.Name = "chkstarPayee"
        Me.chkstarPayee.RootElement.AccessibleDescription = Nothing
        Me.chkstarPayee.RootElement.AccessibleName = Nothing
        Me.chkstarPayee.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkstarPayee.RootElement.AngleTransform = 0!
        Me.chkstarPayee.RootElement.FlipText = False
        Me.chkstarPayee.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkstarPayee.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkstarPayee.RootElement.Text = Nothing
        Me.chkstarPayee.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkstarPayee.Size = New System.Drawing.Size(197, 17)
        Me.chkstarPayee.TabIndex = 21
        Me.chkstarPayee.Text = "Add *** Before and After Recipient"
        CType(Me.chkstarPayee.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Add *** Before and After Recipient"
        '
        'RadButton1
        '
        Me.RadButton1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.RadButton1.Location = New System.Drawing.Point(86, 31)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.RootElement.AccessibleDescription = Nothing
        Me.RadButton1.RootElement.AccessibleName = Nothing
        Me.RadButton1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadButton1.RootElement.AngleTransform = 0!
        Me.RadButton1.RootElement.FlipText = False
        Me.RadButton1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadButton1.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadButton1.RootElement.Text = Nothing
        Me.RadButton1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadButton1.Size = New System.Drawing.Size(72, 20)
        Me.RadButton1.TabIndex = 4
        Me.RadButton1.TabStop = False
        Me.RadButton1.Text = "Clear"
        '
        'gChqImage
        '
        Me.gChqImage.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gChqImage.Controls.Add(Me.RadButton1)
        Me.gChqImage.Controls.Add(Me.btnSelectImage)
        Me.gChqImage.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gChqImage.FooterImageIndex = -1
        Me.gChqImage.FooterImageKey = ""
        Me.gChqImage.HeaderImageIndex = -1
        Me.gChqImage.HeaderImageKey = ""
        Me.gChqImage.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gChqImage.HeaderText = "Cheque Image"
        Me.gChqImage.Location = New System.Drawing.Point(1, 4)
        Me.gChqImage.Name = "gChqImage"
        Me.gChqImage.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gChqImage.RootElement.AccessibleDescription = Nothing
        Me.gChqImage.RootElement.AccessibleName = Nothing
        Me.gChqImage.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.gChqImage.RootElement.AngleTransform = 0!
        Me.gChqImage.RootElement.FlipText = False
        Me.gChqImage.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.gChqImage.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gChqImage.RootElement.Text = Nothing
        Me.gChqImage.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.gChqImage.Size = New System.Drawing.Size(170, 65)
        Me.gChqImage.TabIndex = 0
        Me.gChqImage.Text = "Cheque Image"
        '
        'btnSelectImage
        '
        Me.btnSelectImage.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnSelectImage.Location = New System.Drawing.Point(8, 31)
        Me.btnSelectImage.Name = "btnSelectImage"
        Me.btnSelectImage.RootElement.AccessibleDescription = Nothing
        Me.btnSelectImage.RootElement.AccessibleName = Nothing
        Me.btnSelectImage.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnSelectImage.RootElement.AngleTransform = 0!
        Me.btnSelectImage.RootElement.FlipText = False
        Me.btnSelectImage.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSelectImage.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnSelectImage.RootElement.Text = Nothing
        Me.btnSelectImage.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnSelectImage.Size = New System.Drawing.Size(72, 20)
        Me.btnSelectImage.TabIndex = 3
        Me.btnSelectImage.TabStop = False
        Me.btnSelectImage.Text = "Select"
        '
        'lblLeft
        '
        Me.lblLeft.AutoSize = True
        Me.lblLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLeft.Location = New System.Drawing.Point(7, 107)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(39, 13)
        Me.lblLeft.TabIndex = 33
        Me.lblLeft.Text = "Left: 0"
        '
        'lblRight
        '
        Me.lblRight.AutoSize = True
        Me.lblRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRight.Location = New System.Drawing.Point(66, 106)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(45, 13)
        Me.lblRight.TabIndex = 34
        Me.lblRight.Text = "Right: 0"
        '
        'RadLabel4
        '
        Me.RadLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.RadLabel4.Location = New System.Drawing.Point(6, 20)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.RootElement.AccessibleDescription = Nothing
        Me.RadLabel4.RootElement.AccessibleName = Nothing
        Me.RadLabel4.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel4.RootElement.AngleTransform = 0!
        Me.RadLabel4.RootElement.FlipText = False
        Me.RadLabel4.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel4.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel4.RootElement.Text = Nothing
        Me.RadLabel4.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel4.Size = New System.Drawing.Size(47, 17)
        Me.RadLabel4.TabIndex = 1
        Me.RadLabel4.Text = "WIDTH:"
        Me.RadLabel4.TextWrap = False
        '
        'lblBottom
        '
        Me.lblBottom.AutoSize = True
        Me.lblBottom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBottom.Location = New System.Drawing.Point(67, 123)
        Me.lblBottom.Name = "lblBottom"
        Me.lblBottom.Size = New System.Drawing.Size(54, 13)
        Me.lblBottom.TabIndex = 32
        Me.lblBottom.Text = "Bottom: 0"
        '
        'gFont
        '
        Me.gFont.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gFont.Controls.Add(Me.RadDropDownButton1)
        Me.gFont.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gFont.FooterImageIndex = -1
        Me.gFont.FooterImageKey = ""
        Me.gFont.HeaderImageIndex = -1
        Me.gFont.HeaderImageKey = ""
        Me.gFont.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gFont.HeaderText = "Change Font"
        Me.gFont.Location = New System.Drawing.Point(186, 80)
        Me.gFont.Name = "gFont"
        Me.gFont.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gFont.RootElement.AccessibleDescription = Nothing
        Me.gFont.RootElement.AccessibleName = Nothing
        Me.gFont.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.gFont.RootElement.AngleTransform = 0!
        Me.gFont.RootElement.FlipText = False
        Me.gFont.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.gFont.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gFont.RootElement.Text = Nothing
        Me.gFont.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.gFont.Size = New System.Drawing.Size(110, 67)
        Me.gFont.TabIndex = 5
        Me.gFont.Text = "Change Font"
        '
        'RadDropDownButton1
        '
        Me.RadDropDownButton1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.RadDropDownButton1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuAll, Me.mnuRecipient, Me.mnuAmt, Me.mnuAmountinWords, Me.mnuDate, Me.mnuCompany, Me.mnuAuthPerson})
        Me.RadDropDownButton1.Location = New System.Drawing.Point(16, 30)
        Me.RadDropDownButton1.Name = "RadDropDownButton1"
        Me.RadDropDownButton1.RootElement.AccessibleDescription = Nothing
        Me.RadDropDownButton1.RootElement.AccessibleName = Nothing
        Me.RadDropDownButton1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadDropDownButton1.RootElement.AngleTransform = 0!
        Me.RadDropDownButton1.RootElement.FlipText = False
        Me.RadDropDownButton1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadDropDownButton1.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadDropDownButton1.RootElement.Text = Nothing
        Me.RadDropDownButton1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadDropDownButton1.Size = New System.Drawing.Size(77, 20)
        Me.RadDropDownButton1.TabIndex = 5
        Me.RadDropDownButton1.Text = "Font"
        '
        'mnuAll
        '
        Me.mnuAll.AccessibleDescription = "All"
        Me.mnuAll.AccessibleName = "All"
        Me.mnuAll.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.mnuAll.AngleTransform = 0!
        Me.mnuAll.Class = ""
        Me.mnuAll.FlipText = False
        Me.mnuAll.Image = Nothing
        Me.mnuAll.ImageIndex = -1
        Me.mnuAll.ImageKey = ""
        Me.mnuAll.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuAll.Name = "mnuAll"
        Me.mnuAll.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuAll.RightToLeft = False
        Me.mnuAll.Text = "All"
        Me.mnuAll.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuAll.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.mnuAll.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuRecipient
        '
        Me.mnuRecipient.AccessibleDescription = "Payee"
        Me.mnuRecipient.AccessibleName = "Payee"
        Me.mnuRecipient.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.mnuRecipient.AngleTransform = 0!
        Me.mnuRecipient.Class = ""
        Me.mnuRecipient.FlipText = False
        Me.mnuRecipient.Image = Nothing
        Me.mnuRecipient.ImageIndex = -1
        Me.mnuRecipient.ImageKey = ""
        Me.mnuRecipient.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuRecipient.Name = "mnuRecipient"
        Me.mnuRecipient.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuRecipient.RightToLeft = False
        Me.mnuRecipient.Text = "Recipient"
        Me.mnuRecipient.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuRecipient.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.mnuRecipient.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuAmt
        '
        Me.mnuAmt.AccessibleDescription = "Amount"
        Me.mnuAmt.AccessibleName = "Amount"
        Me.mnuAmt.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.mnuAmt.AngleTransform = 0!
        Me.mnuAmt.Class = ""
        Me.mnuAmt.FlipText = False
        Me.mnuAmt.Image = Nothing
        Me.mnuAmt.ImageIndex = -1
        Me.mnuAmt.ImageKey = ""
        Me.mnuAmt.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuAmt.Name = "mnuAmt"
        Me.mnuAmt.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuAmt.RightToLeft = False
        Me.mnuAmt.Text = "Amount"
        Me.mnuAmt.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuAmt.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.mnuAmt.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuAmountinWords
        '
        Me.mnuAmountinWords.AccessibleDescription = "Amount in Words"
        Me.mnuAmountinWords.AccessibleName = "Amount in Words"
        Me.mnuAmountinWords.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.mnuAmountinWords.AngleTransform = 0!
        Me.mnuAmountinWords.Class = ""
        Me.mnuAmountinWords.FlipText = False
        Me.mnuAmountinWords.Image = Nothing
        Me.mnuAmountinWords.ImageIndex = -1
        Me.mnuAmountinWords.ImageKey = ""
        Me.mnuAmountinWords.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuAmountinWords.Name = "mnuAmountinWords"
        Me.mnuAmountinWords.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuAmountinWords.RightToLeft = False
        Me.mnuAmountinWords.Text = "Amount in Words"
        Me.mnuAmountinWords.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuAmountinWords.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.mnuAmountinWords.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuDate
        '
        Me.mnuDate.AccessibleDescription = "Date"
        Me.mnuDate.AccessibleName = "Date"
        Me.mnuDate.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.mnuDate.AngleTransform = 0!
        Me.mnuDate.Class = ""
        Me.mnuDate.FlipText = False
        Me.mnuDate.Image = Nothing
        Me.mnuDate.ImageIndex = -1
        Me.mnuDate.ImageKey = ""
        Me.mnuDate.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuDate.Name = "mnuDate"
        Me.mnuDate.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuDate.RightToLeft = False
        Me.mnuDate.Text = "Date"
        Me.mnuDate.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuDate.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.mnuDate.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuCompany
        '
        Me.mnuCompany.AccessibleDescription = "Company Name"
        Me.mnuCompany.AccessibleName = "Company Name"
        Me.mnuCompany.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.mnuCompany.AngleTransform = 0!
        Me.mnuCompany.Class = ""
        Me.mnuCompany.FlipText = False
        Me.mnuCompany.Image = Nothing
        Me.mnuCompany.ImageIndex = -1
        Me.mnuCompany.ImageKey = ""
        Me.mnuCompany.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuCompany.Name = "mnuCompany"
        Me.mnuCompany.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuCompany.RightToLeft = False
        Me.mnuCompany.Text = "Company Name"
        Me.mnuCompany.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuCompany.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.mnuCompany.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'mnuAuthPerson
        '
        Me.mnuAuthPerson.AccessibleDescription = "Authorized Person"
        Me.mnuAuthPerson.AccessibleName = "Authorized Person"
        Me.mnuAuthPerson.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.mnuAuthPerson.AngleTransform = 0!
        Me.mnuAuthPerson.Class = ""
        Me.mnuAuthPerson.FlipText = False
        Me.mnuAuthPerson.Image = Nothing
        Me.mnuAuthPerson.ImageIndex = -1
        Me.mnuAuthPerson.ImageKey = ""
        Me.mnuAuthPerson.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuAuthPerson.Name = "mnuAuthPerson"
        Me.mnuAuthPerson.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuAuthPerson.RightToLeft = False
        Me.mnuAuthPerson.Text = "Authorized Person"
        Me.mnuAuthPerson.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuAuthPerson.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.mnuAuthPerson.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'lblTop
        '
        Me.lblTop.AutoSize = True
        Me.lblTop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTop.Location = New System.Drawing.Point(7, 125)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(38, 13)
        Me.lblTop.TabIndex = 31
        Me.lblTop.Text = "Top: 0"
        '
        'btnNewBottom
        '
        Me.btnNewBottom.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnNewBottom.Image = CType(resources.GetObject("btnNewBottom.Image"), System.Drawing.Image)
        Me.btnNewBottom.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewBottom.Location = New System.Drawing.Point(42, 72)
        Me.btnNewBottom.Name = "btnNewBottom"
        Me.btnNewBottom.RootElement.AccessibleDescription = Nothing
        Me.btnNewBottom.RootElement.AccessibleName = Nothing
        Me.btnNewBottom.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewBottom.RootElement.AngleTransform = 0!
        Me.btnNewBottom.RootElement.FlipText = False
        Me.btnNewBottom.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewBottom.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewBottom.RootElement.Text = Nothing
        Me.btnNewBottom.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewBottom.Size = New System.Drawing.Size(34, 31)
        Me.btnNewBottom.TabIndex = 30
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnDelete.Location = New System.Drawing.Point(679, 21)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RootElement.AccessibleDescription = Nothing
        Me.btnDelete.RootElement.AccessibleName = Nothing
        Me.btnDelete.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnDelete.RootElement.AngleTransform = 0!
        Me.btnDelete.RootElement.FlipText = False
        Me.btnDelete.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnDelete.RootElement.Text = Nothing
        Me.btnDelete.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnDelete.Size = New System.Drawing.Size(60, 24)
        Me.btnDelete.TabIndex = 32
        Me.btnDelete.Text = "Reset"
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnCancel.Location = New System.Drawing.Point(617, 21)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RootElement.AccessibleDescription = Nothing
        Me.btnCancel.RootElement.AccessibleName = Nothing
        Me.btnCancel.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnCancel.RootElement.AngleTransform = 0!
        Me.btnCancel.RootElement.FlipText = False
        Me.btnCancel.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnCancel.RootElement.Text = Nothing
        Me.btnCancel.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnCancel.Size = New System.Drawing.Size(60, 24)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "Cancel"
        '
        'btnExportAll
        '
        Me.btnExportAll.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnExportAll.Location = New System.Drawing.Point(127, 5)
        Me.btnExportAll.Name = "btnExportAll"
        Me.btnExportAll.RootElement.AccessibleDescription = Nothing
        Me.btnExportAll.RootElement.AccessibleName = Nothing
        Me.btnExportAll.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnExportAll.RootElement.AngleTransform = 0!
        Me.btnExportAll.RootElement.FlipText = False
        Me.btnExportAll.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExportAll.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnExportAll.RootElement.Text = Nothing
        Me.btnExportAll.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnExportAll.Size = New System.Drawing.Size(64, 24)
        Me.btnExportAll.TabIndex = 31
        Me.btnExportAll.Text = "Export All"
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnSave.Location = New System.Drawing.Point(555, 21)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RootElement.AccessibleDescription = Nothing
        Me.btnSave.RootElement.AccessibleName = Nothing
        Me.btnSave.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnSave.RootElement.AngleTransform = 0!
        Me.btnSave.RootElement.FlipText = False
        Me.btnSave.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnSave.RootElement.Text = Nothing
        Me.btnSave.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnSave.Size = New System.Drawing.Size(60, 24)
        Me.btnSave.TabIndex = 30
        Me.btnSave.Text = "Save"
        '
        'btnPreview
        '
        Me.btnPreview.Enabled = False
        Me.btnPreview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnPreview.Location = New System.Drawing.Point(493, 21)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.RootElement.AccessibleDescription = Nothing
        Me.btnPreview.RootElement.AccessibleName = Nothing
        Me.btnPreview.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnPreview.RootElement.AngleTransform = 0!
        Me.btnPreview.RootElement.FlipText = False
        Me.btnPreview.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPreview.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnPreview.RootElement.Text = Nothing
        Me.btnPreview.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnPreview.Size = New System.Drawing.Size(60, 24)
        Me.btnPreview.TabIndex = 29
        Me.btnPreview.Text = "Preview"
        '
        'ddlBank
        '
        Me.ddlBank.CausesValidation = False
        Me.ddlBank.DropDownAnimationEnabled = True
        Me.ddlBank.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.ddlBank.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ddlBank.Location = New System.Drawing.Point(13, 23)
        Me.ddlBank.Name = "ddlBank"
        Me.ddlBank.RootElement.AccessibleDescription = Nothing
        Me.ddlBank.RootElement.AccessibleName = Nothing
        Me.ddlBank.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.ddlBank.RootElement.AngleTransform = 0!
        Me.ddlBank.RootElement.FlipText = False
        Me.ddlBank.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.ddlBank.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.ddlBank.RootElement.Text = Nothing
        Me.ddlBank.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.ddlBank.ShowImageInEditorArea = True
        Me.ddlBank.Size = New System.Drawing.Size(282, 19)
        Me.ddlBank.TabIndex = 1
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnEdit.Location = New System.Drawing.Point(247, -24)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RootElement.AccessibleDescription = Nothing
        Me.btnEdit.RootElement.AccessibleName = Nothing
        Me.btnEdit.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnEdit.RootElement.AngleTransform = 0!
        Me.btnEdit.RootElement.FlipText = False
        Me.btnEdit.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEdit.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnEdit.RootElement.Text = Nothing
        Me.btnEdit.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnEdit.Size = New System.Drawing.Size(42, 24)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.Visible = False
        '
        'lnkDownloadVideo
        '
        Me.lnkDownloadVideo.AutoSize = True
        Me.lnkDownloadVideo.BackColor = System.Drawing.Color.Transparent
        Me.lnkDownloadVideo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lnkDownloadVideo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lnkDownloadVideo.Location = New System.Drawing.Point(893, 23)
        Me.lnkDownloadVideo.Name = "lnkDownloadVideo"
        Me.lnkDownloadVideo.Size = New System.Drawing.Size(83, 13)
        Me.lnkDownloadVideo.TabIndex = 41
        Me.lnkDownloadVideo.TabStop = True
        Me.lnkDownloadVideo.Text = "Download Video"
        '
        'lnklblVideo
        '
        Me.lnklblVideo.AutoSize = True
        Me.lnklblVideo.BackColor = System.Drawing.Color.Transparent
        Me.lnklblVideo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lnklblVideo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lnklblVideo.Location = New System.Drawing.Point(779, 23)
        Me.lnklblVideo.Name = "lnklblVideo"
        Me.lnklblVideo.Size = New System.Drawing.Size(111, 13)
        Me.lnklblVideo.TabIndex = 40
        Me.lnklblVideo.TabStop = True
        Me.lnklblVideo.Text = "Watch Tutorial Videos"
        '
        'pGrid
        '
        Me.pGrid.AutoScroll = True
        Me.pGrid.AutoScrollToCurrentControl = False
        Me.pGrid.BackColor = System.Drawing.Color.White
        Me.pGrid.Controls.Add(Me.pLayout)
        Me.pGrid.Location = New System.Drawing.Point(26, 24)
        Me.pGrid.Name = "pGrid"
        Me.pGrid.RootElement.AccessibleDescription = Nothing
        Me.pGrid.RootElement.AccessibleName = Nothing
        Me.pGrid.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.pGrid.RootElement.AngleTransform = 0!
        Me.pGrid.RootElement.FlipText = False
        Me.pGrid.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.pGrid.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.pGrid.RootElement.Text = Nothing
        Me.pGrid.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.pGrid.Size = New System.Drawing.Size(891, 1100)
        Me.pGrid.TabIndex = 38
        '
        'rdoDefaultFormat
        '
        Me.rdoDefaultFormat.BackColor = System.Drawing.Color.Transparent
        Me.rdoDefaultFormat.Location = New System.Drawing.Point(23, 15)
        Me.rdoDefaultFormat.Name = "rdoDefaultFormat"
        Me.rdoDefaultFormat.RootElement.AccessibleDescription = Nothing
        Me.rdoDefaultFormat.RootElement.AccessibleName = Nothing
        Me.rdoDefaultFormat.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoDefaultFormat.RootElement.AngleTransform = 0!
        Me.rdoDefaultFormat.RootElement.FlipText = False
        Me.rdoDefaultFormat.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoDefaultFormat.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoDefaultFormat.RootElement.Text = Nothing
        Me.rdoDefaultFormat.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoDefaultFormat.Size = New System.Drawing.Size(150, 18)
        Me.rdoDefaultFormat.TabIndex = 35
        Me.rdoDefaultFormat.Text = "uyguyhkl;k;"
        Me.rdoDefaultFormat.Visible = False
        '
        'btnImport
        '
        Me.btnImport.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnImport.Location = New System.Drawing.Point(3, 5)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.RootElement.AccessibleDescription = Nothing
        Me.btnImport.RootElement.AccessibleName = Nothing
        Me.btnImport.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnImport.RootElement.AngleTransform = 0!
        Me.btnImport.RootElement.FlipText = False
        Me.btnImport.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnImport.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnImport.RootElement.Text = Nothing
        Me.btnImport.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnImport.Size = New System.Drawing.Size(55, 24)
        Me.btnImport.TabIndex = 29
        Me.btnImport.Text = "Import"
        '
        'btnExport
        '
        Me.btnExport.Enabled = False
        Me.btnExport.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnExport.Location = New System.Drawing.Point(65, 5)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.RootElement.AccessibleDescription = Nothing
        Me.btnExport.RootElement.AccessibleName = Nothing
        Me.btnExport.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnExport.RootElement.AngleTransform = 0!
        Me.btnExport.RootElement.FlipText = False
        Me.btnExport.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExport.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnExport.RootElement.Text = Nothing
        Me.btnExport.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnExport.Size = New System.Drawing.Size(55, 24)
        Me.btnExport.TabIndex = 30
        Me.btnExport.Text = "Export"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnExportAll)
        Me.Panel1.Controls.Add(Me.btnExport)
        Me.Panel1.Controls.Add(Me.btnImport)
        Me.Panel1.Location = New System.Drawing.Point(755, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 35)
        Me.Panel1.TabIndex = 34
        '
        'gSelectBank
        '
        Me.gSelectBank.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gSelectBank.BackColor = System.Drawing.Color.Transparent
        Me.gSelectBank.CausesValidation = False
        Me.gSelectBank.Controls.Add(Me.Panel1)
        Me.gSelectBank.Controls.Add(Me.btnDelete)
        Me.gSelectBank.Controls.Add(Me.btnCancel)
        Me.gSelectBank.Controls.Add(Me.btnSave)
        Me.gSelectBank.Controls.Add(Me.btnPreview)
        Me.gSelectBank.Controls.Add(Me.ddlBank)
        Me.gSelectBank.Controls.Add(Me.btnEdit)
        Me.gSelectBank.FooterImageIndex = -1
        Me.gSelectBank.FooterImageKey = ""
        Me.gSelectBank.HeaderImageIndex = -1
        Me.gSelectBank.HeaderImageKey = ""
        Me.gSelectBank.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gSelectBank.HeaderText = "Select Bank for Cheque Alignment"
        Me.gSelectBank.Location = New System.Drawing.Point(14, 39)
        Me.gSelectBank.Name = "gSelectBank"
        Me.gSelectBank.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gSelectBank.RootElement.AccessibleDescription = Nothing
        Me.gSelectBank.RootElement.AccessibleName = Nothing
        Me.gSelectBank.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.gSelectBank.RootElement.AngleTransform = 0!
        Me.gSelectBank.RootElement.FlipText = False
        Me.gSelectBank.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.gSelectBank.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.gSelectBank.RootElement.Text = Nothing
        Me.gSelectBank.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.gSelectBank.Size = New System.Drawing.Size(960, 53)
        Me.gSelectBank.TabIndex = 37
        Me.gSelectBank.Text = "Select Bank for Cheque Alignment"
        '
        'RadLabel3
        '
        Me.RadLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.RadLabel3.Location = New System.Drawing.Point(81, 20)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.RootElement.AccessibleDescription = Nothing
        Me.RadLabel3.RootElement.AccessibleName = Nothing
        Me.RadLabel3.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel3.RootElement.AngleTransform = 0!
        Me.RadLabel3.RootElement.FlipText = False
        Me.RadLabel3.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel3.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel3.RootElement.Text = Nothing
        Me.RadLabel3.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel3.Size = New System.Drawing.Size(50, 17)
        Me.RadLabel3.TabIndex = 3
        Me.RadLabel3.Text = "HEIGHT:"
        Me.RadLabel3.TextWrap = False
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Controls.Add(Me.RadLabel3)
        Me.RadGroupBox1.Controls.Add(Me.UCHeight)
        Me.RadGroupBox1.Controls.Add(Me.RadLabel4)
        Me.RadGroupBox1.Controls.Add(Me.UCWidth)
        Me.RadGroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.RadGroupBox1.FooterImageIndex = -1
        Me.RadGroupBox1.FooterImageKey = ""
        Me.RadGroupBox1.HeaderImageIndex = -1
        Me.RadGroupBox1.HeaderImageKey = ""
        Me.RadGroupBox1.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox1.HeaderText = "Cheque Size"
        Me.RadGroupBox1.Location = New System.Drawing.Point(1, 80)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox1.RootElement.AccessibleDescription = Nothing
        Me.RadGroupBox1.RootElement.AccessibleName = Nothing
        Me.RadGroupBox1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadGroupBox1.RootElement.AngleTransform = 0!
        Me.RadGroupBox1.RootElement.FlipText = False
        Me.RadGroupBox1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox1.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox1.RootElement.Text = Nothing
        Me.RadGroupBox1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadGroupBox1.Size = New System.Drawing.Size(170, 67)
        Me.RadGroupBox1.TabIndex = 10
        Me.RadGroupBox1.Text = "Cheque Size"
        '
        'UCHeight
        '
        Me.UCHeight.Location = New System.Drawing.Point(81, 37)
        Me.UCHeight.Name = "UCHeight"
        Me.UCHeight.Size = New System.Drawing.Size(60, 21)
        Me.UCHeight.TabIndex = 20
        '
        'UCWidth
        '
        Me.UCWidth.Location = New System.Drawing.Point(6, 37)
        Me.UCWidth.Name = "UCWidth"
        Me.UCWidth.Size = New System.Drawing.Size(60, 21)
        Me.UCWidth.TabIndex = 19
        '
        'btnNewLeft
        '
        Me.btnNewLeft.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnNewLeft.Image = CType(resources.GetObject("btnNewLeft.Image"), System.Drawing.Image)
        Me.btnNewLeft.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewLeft.Location = New System.Drawing.Point(7, 51)
        Me.btnNewLeft.Name = "btnNewLeft"
        Me.btnNewLeft.RootElement.AccessibleDescription = Nothing
        Me.btnNewLeft.RootElement.AccessibleName = Nothing
        Me.btnNewLeft.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewLeft.RootElement.AngleTransform = 0!
        Me.btnNewLeft.RootElement.FlipText = False
        Me.btnNewLeft.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewLeft.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewLeft.RootElement.Text = Nothing
        Me.btnNewLeft.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewLeft.Size = New System.Drawing.Size(34, 31)
        Me.btnNewLeft.TabIndex = 27
        '
        'btnNewTopLeft
        '
        Me.btnNewTopLeft.BackColor = System.Drawing.Color.Transparent
        Me.btnNewTopLeft.ForeColor = System.Drawing.Color.Tan
        Me.btnNewTopLeft.Image = CType(resources.GetObject("btnNewTopLeft.Image"), System.Drawing.Image)
        Me.btnNewTopLeft.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewTopLeft.Location = New System.Drawing.Point(16, 30)
        Me.btnNewTopLeft.Name = "btnNewTopLeft"
        Me.btnNewTopLeft.RootElement.AccessibleDescription = Nothing
        Me.btnNewTopLeft.RootElement.AccessibleName = Nothing
        Me.btnNewTopLeft.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewTopLeft.RootElement.AngleTransform = 0!
        Me.btnNewTopLeft.RootElement.FlipText = False
        Me.btnNewTopLeft.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewTopLeft.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewTopLeft.RootElement.Text = Nothing
        Me.btnNewTopLeft.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewTopLeft.Size = New System.Drawing.Size(49, 75)
        Me.btnNewTopLeft.TabIndex = 5
        Me.btnNewTopLeft.Text = "Top Left"
        Me.btnNewTopLeft.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(11, 171)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "6.5"" is 650 pixels"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(10, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "one inche is equal to 100 pixels"
        '
        'btnSignUpload
        '
        Me.btnSignUpload.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnSignUpload.Location = New System.Drawing.Point(282, 157)
        Me.btnSignUpload.Name = "btnSignUpload"
        Me.btnSignUpload.RootElement.AccessibleDescription = Nothing
        Me.btnSignUpload.RootElement.AccessibleName = Nothing
        Me.btnSignUpload.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnSignUpload.RootElement.AngleTransform = 0!
        Me.btnSignUpload.RootElement.FlipText = False
        Me.btnSignUpload.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSignUpload.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnSignUpload.RootElement.Text = Nothing
        Me.btnSignUpload.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnSignUpload.Size = New System.Drawing.Size(77, 24)
        Me.btnSignUpload.TabIndex = 35
        Me.btnSignUpload.Text = "Upload Sign"
        '
        'lblQuickAlign
        '
        Me.lblQuickAlign.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQuickAlign.ForeColor = System.Drawing.Color.Red
        Me.lblQuickAlign.Location = New System.Drawing.Point(18, 115)
        Me.lblQuickAlign.Name = "lblQuickAlign"
        Me.lblQuickAlign.RootElement.AccessibleDescription = Nothing
        Me.lblQuickAlign.RootElement.AccessibleName = Nothing
        Me.lblQuickAlign.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.lblQuickAlign.RootElement.AngleTransform = 0!
        Me.lblQuickAlign.RootElement.FlipText = False
        Me.lblQuickAlign.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQuickAlign.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.lblQuickAlign.RootElement.Text = Nothing
        Me.lblQuickAlign.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.lblQuickAlign.Size = New System.Drawing.Size(71, 17)
        Me.lblQuickAlign.TabIndex = 12
        Me.lblQuickAlign.Text = "Quick Align"
        '
        'btnNewTopRight
        '
        Me.btnNewTopRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNewTopRight.Image = CType(resources.GetObject("btnNewTopRight.Image"), System.Drawing.Image)
        Me.btnNewTopRight.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewTopRight.Location = New System.Drawing.Point(73, 30)
        Me.btnNewTopRight.Name = "btnNewTopRight"
        Me.btnNewTopRight.RootElement.AccessibleDescription = Nothing
        Me.btnNewTopRight.RootElement.AccessibleName = Nothing
        Me.btnNewTopRight.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewTopRight.RootElement.AngleTransform = 0!
        Me.btnNewTopRight.RootElement.FlipText = False
        Me.btnNewTopRight.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewTopRight.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewTopRight.RootElement.Text = Nothing
        Me.btnNewTopRight.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewTopRight.Size = New System.Drawing.Size(49, 75)
        Me.btnNewTopRight.TabIndex = 4
        Me.btnNewTopRight.Text = "Top Right"
        Me.btnNewTopRight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnNewBottomRight
        '
        Me.btnNewBottomRight.Image = CType(resources.GetObject("btnNewBottomRight.Image"), System.Drawing.Image)
        Me.btnNewBottomRight.ImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnNewBottomRight.Location = New System.Drawing.Point(301, 30)
        Me.btnNewBottomRight.Name = "btnNewBottomRight"
        Me.btnNewBottomRight.RootElement.AccessibleDescription = Nothing
        Me.btnNewBottomRight.RootElement.AccessibleName = Nothing
        Me.btnNewBottomRight.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewBottomRight.RootElement.AngleTransform = 0!
        Me.btnNewBottomRight.RootElement.FlipText = False
        Me.btnNewBottomRight.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewBottomRight.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewBottomRight.RootElement.Text = Nothing
        Me.btnNewBottomRight.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewBottomRight.Size = New System.Drawing.Size(49, 75)
        Me.btnNewBottomRight.TabIndex = 0
        Me.btnNewBottomRight.Text = "Bottom Right"
        Me.btnNewBottomRight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnNewTop
        '
        Me.btnNewTop.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnNewTop.Image = CType(resources.GetObject("btnNewTop.Image"), System.Drawing.Image)
        Me.btnNewTop.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewTop.Location = New System.Drawing.Point(42, 26)
        Me.btnNewTop.Name = "btnNewTop"
        Me.btnNewTop.RootElement.AccessibleDescription = Nothing
        Me.btnNewTop.RootElement.AccessibleName = Nothing
        Me.btnNewTop.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewTop.RootElement.AngleTransform = 0!
        Me.btnNewTop.RootElement.FlipText = False
        Me.btnNewTop.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewTop.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewTop.RootElement.Text = Nothing
        Me.btnNewTop.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewTop.Size = New System.Drawing.Size(34, 31)
        Me.btnNewTop.TabIndex = 29
        '
        'btnNewRight
        '
        Me.btnNewRight.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnNewRight.Image = CType(resources.GetObject("btnNewRight.Image"), System.Drawing.Image)
        Me.btnNewRight.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewRight.Location = New System.Drawing.Point(77, 51)
        Me.btnNewRight.Name = "btnNewRight"
        Me.btnNewRight.RootElement.AccessibleDescription = Nothing
        Me.btnNewRight.RootElement.AccessibleName = Nothing
        Me.btnNewRight.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewRight.RootElement.AngleTransform = 0!
        Me.btnNewRight.RootElement.FlipText = False
        Me.btnNewRight.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewRight.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewRight.RootElement.Text = Nothing
        Me.btnNewRight.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewRight.Size = New System.Drawing.Size(34, 31)
        Me.btnNewRight.TabIndex = 28
        '
        'btnNewCenterLeft
        '
        Me.btnNewCenterLeft.Image = CType(resources.GetObject("btnNewCenterLeft.Image"), System.Drawing.Image)
        Me.btnNewCenterLeft.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewCenterLeft.Location = New System.Drawing.Point(130, 30)
        Me.btnNewCenterLeft.Name = "btnNewCenterLeft"
        Me.btnNewCenterLeft.RootElement.AccessibleDescription = Nothing
        Me.btnNewCenterLeft.RootElement.AccessibleName = Nothing
        Me.btnNewCenterLeft.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewCenterLeft.RootElement.AngleTransform = 0!
        Me.btnNewCenterLeft.RootElement.FlipText = False
        Me.btnNewCenterLeft.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewCenterLeft.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewCenterLeft.RootElement.Text = Nothing
        Me.btnNewCenterLeft.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewCenterLeft.Size = New System.Drawing.Size(49, 75)
        Me.btnNewCenterLeft.TabIndex = 3
        Me.btnNewCenterLeft.Text = "Center Left"
        Me.btnNewCenterLeft.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnNewBottomLeft
        '
        Me.btnNewBottomLeft.Image = CType(resources.GetObject("btnNewBottomLeft.Image"), System.Drawing.Image)
        Me.btnNewBottomLeft.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewBottomLeft.Location = New System.Drawing.Point(244, 30)
        Me.btnNewBottomLeft.Name = "btnNewBottomLeft"
        Me.btnNewBottomLeft.RootElement.AccessibleDescription = Nothing
        Me.btnNewBottomLeft.RootElement.AccessibleName = Nothing
        Me.btnNewBottomLeft.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewBottomLeft.RootElement.AngleTransform = 0!
        Me.btnNewBottomLeft.RootElement.FlipText = False
        Me.btnNewBottomLeft.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewBottomLeft.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewBottomLeft.RootElement.Text = Nothing
        Me.btnNewBottomLeft.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewBottomLeft.Size = New System.Drawing.Size(49, 75)
        Me.btnNewBottomLeft.TabIndex = 1
        Me.btnNewBottomLeft.Text = "Bottom Left"
        Me.btnNewBottomLeft.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnNewCenterRight
        '
        Me.btnNewCenterRight.Image = CType(resources.GetObject("btnNewCenterRight.Image"), System.Drawing.Image)
        Me.btnNewCenterRight.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNewCenterRight.Location = New System.Drawing.Point(187, 30)
        Me.btnNewCenterRight.Name = "btnNewCenterRight"
        Me.btnNewCenterRight.RootElement.AccessibleDescription = Nothing
        Me.btnNewCenterRight.RootElement.AccessibleName = Nothing
        Me.btnNewCenterRight.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnNewCenterRight.RootElement.AngleTransform = 0!
        Me.btnNewCenterRight.RootElement.FlipText = False
        Me.btnNewCenterRight.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNewCenterRight.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnNewCenterRight.RootElement.Text = Nothing
        Me.btnNewCenterRight.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnNewCenterRight.Size = New System.Drawing.Size(49, 75)
        Me.btnNewCenterRight.TabIndex = 2
        Me.btnNewCenterRight.Text = "Center Right"
        Me.btnNewCenterRight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.RadGroupBox3.FooterImageIndex = -1
        Me.RadGroupBox3.FooterImageKey = ""
        Me.RadGroupBox3.HeaderImageIndex = -1
        Me.RadGroupBox3.HeaderImageKey = ""
        Me.RadGroupBox3.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox3.HeaderText = "Quick Align"
        Me.RadGroupBox3.Location = New System.Drawing.Point(306, 3)
        Me.RadGroupBox3.Name = "RadGroupBox3"
        Me.RadGroupBox3.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox3.RootElement.AccessibleDescription = Nothing
        Me.RadGroupBox3.RootElement.AccessibleName = Nothing
        Me.RadGroupBox3.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadGroupBox3.RootElement.AngleTransform = 0!
        Me.RadGroupBox3.RootElement.FlipText = False
        Me.RadGroupBox3.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox3.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox3.RootElement.Text = Nothing
        Me.RadGroupBox3.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadGroupBox3.Size = New System.Drawing.Size(380, 145)
        Me.RadGroupBox3.TabIndex = 13
        Me.RadGroupBox3.Text = "Quick Align"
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
        Me.RadGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.RadGroupBox2.FooterImageIndex = -1
        Me.RadGroupBox2.FooterImageKey = ""
        Me.RadGroupBox2.HeaderImageIndex = -1
        Me.RadGroupBox2.HeaderImageKey = ""
        Me.RadGroupBox2.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox2.HeaderText = "XY"
        Me.RadGroupBox2.Location = New System.Drawing.Point(696, 3)
        Me.RadGroupBox2.Name = "RadGroupBox2"
        Me.RadGroupBox2.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox2.RootElement.AccessibleDescription = Nothing
        Me.RadGroupBox2.RootElement.AccessibleName = Nothing
        Me.RadGroupBox2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadGroupBox2.RootElement.AngleTransform = 0!
        Me.RadGroupBox2.RootElement.FlipText = False
        Me.RadGroupBox2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox2.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox2.RootElement.Text = Nothing
        Me.RadGroupBox2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadGroupBox2.Size = New System.Drawing.Size(135, 145)
        Me.RadGroupBox2.TabIndex = 11
        Me.RadGroupBox2.Text = "XY"
        '
        'chkuploadsign
        '
        Me.chkuploadsign.Location = New System.Drawing.Point(186, 160)
        Me.chkuploadsign.Name = "chkuploadsign"
        Me.chkuploadsign.RootElement.AccessibleDescription = Nothing
        Me.chkuploadsign.RootElement.AccessibleName = Nothing
        Me.chkuploadsign.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkuploadsign.RootElement.AngleTransform = 0!
        Me.chkuploadsign.RootElement.FlipText = False
        Me.chkuploadsign.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkuploadsign.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkuploadsign.RootElement.Text = Nothing
        Me.chkuploadsign.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkuploadsign.Size = New System.Drawing.Size(90, 18)
        Me.chkuploadsign.TabIndex = 14
        Me.chkuploadsign.Text = "Use Signature"
        '
        'tGeneralSetting
        '
        Me.tGeneralSetting.BackColor = System.Drawing.Color.Transparent
        Me.tGeneralSetting.BackgroundImage = CType(resources.GetObject("tGeneralSetting.BackgroundImage"), System.Drawing.Image)
        Me.tGeneralSetting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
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
        Me.tGeneralSetting.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tGeneralSetting.ForeColor = System.Drawing.Color.Blue
        Me.tGeneralSetting.Location = New System.Drawing.Point(4, 23)
        Me.tGeneralSetting.Name = "tGeneralSetting"
        Me.tGeneralSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tGeneralSetting.Size = New System.Drawing.Size(961, 223)
        Me.tGeneralSetting.TabIndex = 0
        Me.tGeneralSetting.Text = "  General Setting"
        '
        'tbSetting
        '
        Me.tbSetting.Controls.Add(Me.tGeneralSetting)
        Me.tbSetting.Controls.Add(Me.tPreference)
        Me.tbSetting.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tbSetting.Enabled = False
        Me.tbSetting.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tbSetting.Location = New System.Drawing.Point(27, 652)
        Me.tbSetting.Name = "tbSetting"
        Me.tbSetting.SelectedIndex = 0
        Me.tbSetting.Size = New System.Drawing.Size(969, 250)
        Me.tbSetting.TabIndex = 36
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Panel2.Controls.Add(Me.pGrid)
        Me.Panel2.Controls.Add(Me.CustomRuler1)
        Me.Panel2.Location = New System.Drawing.Point(36, 118)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 528)
        Me.Panel2.TabIndex = 42
        '
        'CustomRuler1
        '
        Me.CustomRuler1.AutoScroll = True
        Me.CustomRuler1.BackColor = System.Drawing.Color.Transparent
        Me.CustomRuler1.Location = New System.Drawing.Point(3, 3)
        Me.CustomRuler1.Name = "CustomRuler1"
        Me.CustomRuler1.Size = New System.Drawing.Size(934, 1100)
        Me.CustomRuler1.TabIndex = 39
        '
        'frmChequeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.qsfModuleTop2
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lnkDownloadVideo)
        Me.Controls.Add(Me.lnklblVideo)
        Me.Controls.Add(Me.rdoDefaultFormat)
        Me.Controls.Add(Me.gSelectBank)
        Me.Controls.Add(Me.tbSetting)
        Me.Name = "frmChequeForm"
        Me.Size = New System.Drawing.Size(1038, 1101)
        Me.pLayout.ResumeLayout(False)
        Me.pLayout.PerformLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDateFormat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gOrientation.ResumeLayout(False)
        CType(Me.rdoLandscape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoPotriat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.rdoDateFormat4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDateFormat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDateFormat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDefaultDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tPreference.ResumeLayout(False)
        Me.tPreference.PerformLayout()
        CType(Me.ckbcentsinnumber, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gChqImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gChqImage.ResumeLayout(False)
        CType(Me.btnSelectImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gFont.ResumeLayout(False)
        Me.gFont.PerformLayout()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExportAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGrid.ResumeLayout(False)
        CType(Me.rdoDefaultFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.gSelectBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gSelectBank.ResumeLayout(False)
        Me.gSelectBank.PerformLayout()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.RadGroupBox1.PerformLayout()
        CType(Me.btnNewLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewTopLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSignUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQuickAlign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewTopRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewBottomRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewCenterLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewBottomLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewCenterRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox3.ResumeLayout(False)
        Me.RadGroupBox3.PerformLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox2.ResumeLayout(False)
        Me.RadGroupBox2.PerformLayout()
        CType(Me.chkuploadsign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tGeneralSetting.ResumeLayout(False)
        Me.tGeneralSetting.PerformLayout()
        Me.tbSetting.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
