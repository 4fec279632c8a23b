Namespace ValmeRex
Partial Class ChequePrinting
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChequePrinting))
        Me.pLayout = New System.Windows.Forms.Panel()
        Me.CS = New System.Windows.Forms.Label()
        Me.fm = New System.Windows.Forms.Label()
        Me.lblDigitalSignature = New System.Windows.Forms.PictureBox()
        Me.lblpicReady = New Telerik.WinControls.UI.RadLabel()
        Me.lblY3 = New System.Windows.Forms.Label()
        Me.lblY4 = New System.Windows.Forms.Label()
        Me.lblM3 = New System.Windows.Forms.Label()
        Me.lblpicPayee = New Telerik.WinControls.UI.RadLabel()
        Me.lblpicDate = New Telerik.WinControls.UI.RadLabel()
        Me.lblpicAmtWords = New Telerik.WinControls.UI.RadLabel()
        Me.lblpicChqAmt = New Telerik.WinControls.UI.RadLabel()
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
        Me.lblSeparator2 = New System.Windows.Forms.Label()
        Me.lblSeparator1 = New System.Windows.Forms.Label()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.lblSeparator = New Telerik.WinControls.UI.RadLabel()
        Me.btnSavePrint = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.pPrintingPreference = New Telerik.WinControls.UI.RadGroupBox()
        Me.UCChequeNo = New ValmeRex.NumericControl()
        Me.ddlChequeBook = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblChqBook = New Telerik.WinControls.UI.RadLabel()
        Me.pChequeMode = New System.Windows.Forms.Panel()
        Me.LabelDesc = New Telerik.WinControls.UI.RadLabel()
        Me.txtDescription = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkLine = New Telerik.WinControls.UI.RadCheckBox()
        Me.rdoBearer = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoCross = New Telerik.WinControls.UI.RadRadioButton()
        Me.dtpDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.UCAmount = New ValmeRex.NumericControl()
        Me.lblChqAmount = New Telerik.WinControls.UI.RadLabel()
        Me.ddlPayee = New Telerik.WinControls.UI.RadDropDownList()
        Me.rdoNew = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDatabase = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPayee = New Telerik.WinControls.UI.RadTextBox()
        Me.lblChqNo = New Telerik.WinControls.UI.RadLabel()
        Me.pStep4 = New System.Windows.Forms.PictureBox()
        Me.chkAuthPerson = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkCompany = New Telerik.WinControls.UI.RadCheckBox()
        Me.pStep2 = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.pStep1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.object_80fef6f0_c456_4255_b3ca_d47b3bf537f3 = New Telerik.WinControls.RootRadElement()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.picSignature = New System.Windows.Forms.PictureBox()
        Me.pLayout.SuspendLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblpicReady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblpicPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblpicDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblpicAmtWords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblpicChqAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSavePrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pPrintingPreference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPrintingPreference.SuspendLayout()
        CType(Me.ddlChequeBook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChqBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pChequeMode.SuspendLayout()
        CType(Me.LabelDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoBearer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoCross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChqAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChqNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStep4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAuthPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.chkCompany.SuspendLayout()
        CType(Me.pStep2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.pStep1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'pLayout
        Me.pLayout.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.pLayout, "pLayout")
        Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLayout.Controls.Add(Me.CS)
        Me.pLayout.Controls.Add(Me.fm)
        Me.pLayout.Controls.Add(Me.lblDigitalSignature)
        Me.pLayout.Controls.Add(Me.lblpicReady)
        Me.pLayout.Controls.Add(Me.lblY3)
        Me.pLayout.Controls.Add(Me.lblY4)
        Me.pLayout.Controls.Add(Me.lblM3)
        Me.pLayout.Controls.Add(Me.lblpicPayee)
        Me.pLayout.Controls.Add(Me.lblpicDate)
        Me.pLayout.Controls.Add(Me.lblpicAmtWords)
        Me.pLayout.Controls.Add(Me.lblpicChqAmt)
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
        Me.pLayout.Controls.Add(Me.lblSeparator2)
        Me.pLayout.Controls.Add(Me.lblSeparator1)
        Me.pLayout.ForeColor = System.Drawing.Color.Black
        Me.pLayout.Name = "pLayout"
        'CS
        Me.CS.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.CS, "CS")
        Me.CS.Name = "CS"
        'fm
        Me.fm.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.fm, "fm")
        Me.fm.Name = "fm"
        'lblDigitalSignature
        Me.lblDigitalSignature.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblDigitalSignature, "lblDigitalSignature")
        Me.lblDigitalSignature.Name = "lblDigitalSignature"
        Me.lblDigitalSignature.TabStop = False
        'lblpicReady
        resources.ApplyResources(Me.lblpicReady, "lblpicReady")
        Me.lblpicReady.BackColor = System.Drawing.Color.Transparent
        Me.lblpicReady.Name = "lblpicReady"
        Me.lblpicReady.RootElement.AccessibleDescription = resources.GetString("lblpicReady.RootElement.AccessibleDescription")
        Me.lblpicReady.RootElement.AccessibleName = resources.GetString("lblpicReady.RootElement.AccessibleName")
        Me.lblpicReady.RootElement.Alignment = CType(resources.GetObject("lblpicReady.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblpicReady.RootElement.AngleTransform = CType(resources.GetObject("lblpicReady.RootElement.AngleTransform"), Single)
        Me.lblpicReady.RootElement.FlipText = CType(resources.GetObject("lblpicReady.RootElement.FlipText"), Boolean)
        Me.lblpicReady.RootElement.Margin = CType(resources.GetObject("lblpicReady.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblpicReady.RootElement.Padding = CType(resources.GetObject("lblpicReady.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblpicReady.RootElement.Text = resources.GetString("lblpicReady.RootElement.Text")
        Me.lblpicReady.RootElement.TextOrientation = CType(resources.GetObject("lblpicReady.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'lblY3
        Me.lblY3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblY3, "lblY3")
        Me.lblY3.Name = "lblY3"
        'lblY4
        Me.lblY4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblY4, "lblY4")
        Me.lblY4.Name = "lblY4"
        'lblM3
        Me.lblM3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblM3, "lblM3")
        Me.lblM3.Name = "lblM3"
        'lblpicPayee
        resources.ApplyResources(Me.lblpicPayee, "lblpicPayee")
        Me.lblpicPayee.BackColor = System.Drawing.Color.Transparent
        Me.lblpicPayee.Name = "lblpicPayee"
        Me.lblpicPayee.RootElement.AccessibleDescription = resources.GetString("lblpicPayee.RootElement.AccessibleDescription")
        Me.lblpicPayee.RootElement.AccessibleName = resources.GetString("lblpicPayee.RootElement.AccessibleName")
        Me.lblpicPayee.RootElement.Alignment = CType(resources.GetObject("lblpicPayee.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblpicPayee.RootElement.AngleTransform = CType(resources.GetObject("lblpicPayee.RootElement.AngleTransform"), Single)
        Me.lblpicPayee.RootElement.FlipText = CType(resources.GetObject("lblpicPayee.RootElement.FlipText"), Boolean)
        Me.lblpicPayee.RootElement.Margin = CType(resources.GetObject("lblpicPayee.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblpicPayee.RootElement.Padding = CType(resources.GetObject("lblpicPayee.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblpicPayee.RootElement.Text = resources.GetString("lblpicPayee.RootElement.Text")
        Me.lblpicPayee.RootElement.TextOrientation = CType(resources.GetObject("lblpicPayee.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'lblpicDate
        resources.ApplyResources(Me.lblpicDate, "lblpicDate")
        Me.lblpicDate.BackColor = System.Drawing.Color.Transparent
        Me.lblpicDate.Name = "lblpicDate"
        Me.lblpicDate.RootElement.AccessibleDescription = resources.GetString("lblpicDate.RootElement.AccessibleDescription")
        Me.lblpicDate.RootElement.AccessibleName = resources.GetString("lblpicDate.RootElement.AccessibleName")
        Me.lblpicDate.RootElement.Alignment = CType(resources.GetObject("lblpicDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblpicDate.RootElement.AngleTransform = CType(resources.GetObject("lblpicDate.RootElement.AngleTransform"), Single)
        Me.lblpicDate.RootElement.FlipText = CType(resources.GetObject("lblpicDate.RootElement.FlipText"), Boolean)
        Me.lblpicDate.RootElement.Margin = CType(resources.GetObject("lblpicDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblpicDate.RootElement.Padding = CType(resources.GetObject("lblpicDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblpicDate.RootElement.Text = resources.GetString("lblpicDate.RootElement.Text")
        Me.lblpicDate.RootElement.TextOrientation = CType(resources.GetObject("lblpicDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'lblpicAmtWords
        resources.ApplyResources(Me.lblpicAmtWords, "lblpicAmtWords")
        Me.lblpicAmtWords.BackColor = System.Drawing.Color.Transparent
        Me.lblpicAmtWords.Name = "lblpicAmtWords"
        Me.lblpicAmtWords.RootElement.AccessibleDescription = resources.GetString("lblpicAmtWords.RootElement.AccessibleDescription")
        Me.lblpicAmtWords.RootElement.AccessibleName = resources.GetString("lblpicAmtWords.RootElement.AccessibleName")
        Me.lblpicAmtWords.RootElement.Alignment = CType(resources.GetObject("lblpicAmtWords.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblpicAmtWords.RootElement.AngleTransform = CType(resources.GetObject("lblpicAmtWords.RootElement.AngleTransform"), Single)
        Me.lblpicAmtWords.RootElement.FlipText = CType(resources.GetObject("lblpicAmtWords.RootElement.FlipText"), Boolean)
        Me.lblpicAmtWords.RootElement.Margin = CType(resources.GetObject("lblpicAmtWords.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblpicAmtWords.RootElement.Padding = CType(resources.GetObject("lblpicAmtWords.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblpicAmtWords.RootElement.Text = resources.GetString("lblpicAmtWords.RootElement.Text")
        Me.lblpicAmtWords.RootElement.TextOrientation = CType(resources.GetObject("lblpicAmtWords.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'lblpicChqAmt
        resources.ApplyResources(Me.lblpicChqAmt, "lblpicChqAmt")
        Me.lblpicChqAmt.BackColor = System.Drawing.Color.Transparent
        Me.lblpicChqAmt.Name = "lblpicChqAmt"
        Me.lblpicChqAmt.RootElement.AccessibleDescription = resources.GetString("lblpicChqAmt.RootElement.AccessibleDescription")
        Me.lblpicChqAmt.RootElement.AccessibleName = resources.GetString("lblpicChqAmt.RootElement.AccessibleName")
        Me.lblpicChqAmt.RootElement.Alignment = CType(resources.GetObject("lblpicChqAmt.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblpicChqAmt.RootElement.AngleTransform = CType(resources.GetObject("lblpicChqAmt.RootElement.AngleTransform"), Single)
        Me.lblpicChqAmt.RootElement.FlipText = CType(resources.GetObject("lblpicChqAmt.RootElement.FlipText"), Boolean)
        Me.lblpicChqAmt.RootElement.Margin = CType(resources.GetObject("lblpicChqAmt.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblpicChqAmt.RootElement.Padding = CType(resources.GetObject("lblpicChqAmt.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblpicChqAmt.RootElement.Text = resources.GetString("lblpicChqAmt.RootElement.Text")
        Me.lblpicChqAmt.RootElement.TextOrientation = CType(resources.GetObject("lblpicChqAmt.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'lblLine
        resources.ApplyResources(Me.lblLine, "lblLine")
        Me.lblLine.BackColor = System.Drawing.Color.Black
        Me.lblLine.Name = "lblLine"
        Me.lblLine.RootElement.AccessibleDescription = resources.GetString("lblLine.RootElement.AccessibleDescription")
        Me.lblLine.RootElement.AccessibleName = resources.GetString("lblLine.RootElement.AccessibleName")
        Me.lblLine.RootElement.Alignment = CType(resources.GetObject("lblLine.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblLine.RootElement.AngleTransform = CType(resources.GetObject("lblLine.RootElement.AngleTransform"), Single)
        Me.lblLine.RootElement.FlipText = CType(resources.GetObject("lblLine.RootElement.FlipText"), Boolean)
        Me.lblLine.RootElement.Margin = CType(resources.GetObject("lblLine.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblLine.RootElement.Padding = CType(resources.GetObject("lblLine.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblLine.RootElement.Text = resources.GetString("lblLine.RootElement.Text")
        Me.lblLine.RootElement.TextOrientation = CType(resources.GetObject("lblLine.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'lblAuthorizedPerson
        Me.lblAuthorizedPerson.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblAuthorizedPerson, "lblAuthorizedPerson")
        Me.lblAuthorizedPerson.Name = "lblAuthorizedPerson"
        'lblCompany
        Me.lblCompany.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.Name = "lblCompany"
        'lblACPay
        resources.ApplyResources(Me.lblACPay, "lblACPay")
        Me.lblACPay.BackColor = System.Drawing.Color.Transparent
        Me.lblACPay.ForeColor = System.Drawing.Color.Red
        Me.lblACPay.Name = "lblACPay"
        'lblAmount
        Me.lblAmount.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblAmount, "lblAmount")
        Me.lblAmount.Name = "lblAmount"
        'lblAmountWord2
        Me.lblAmountWord2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblAmountWord2, "lblAmountWord2")
        Me.lblAmountWord2.Name = "lblAmountWord2"
        'lblAmountWord1
        Me.lblAmountWord1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblAmountWord1, "lblAmountWord1")
        Me.lblAmountWord1.Name = "lblAmountWord1"
        'lblY1
        Me.lblY1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblY1, "lblY1")
        Me.lblY1.Name = "lblY1"
        'lblY2
        Me.lblY2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblY2, "lblY2")
        Me.lblY2.Name = "lblY2"
        'lblD2
        Me.lblD2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblD2, "lblD2")
        Me.lblD2.Name = "lblD2"
        'lblM1
        Me.lblM1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblM1, "lblM1")
        Me.lblM1.Name = "lblM1"
        'lblM2
        Me.lblM2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblM2, "lblM2")
        Me.lblM2.Name = "lblM2"
        'lblD1
        Me.lblD1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblD1, "lblD1")
        Me.lblD1.Name = "lblD1"
        'lblRecipient
        Me.lblRecipient.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblRecipient, "lblRecipient")
        Me.lblRecipient.Name = "lblRecipient"
        'lblSeparator2
        Me.lblSeparator2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblSeparator2, "lblSeparator2")
        Me.lblSeparator2.Name = "lblSeparator2"
        'lblSeparator1
        Me.lblSeparator1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblSeparator1, "lblSeparator1")
        Me.lblSeparator1.Name = "lblSeparator1"
        'pButton
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.Controls.Add(Me.lblSeparator)
        Me.pButton.Controls.Add(Me.btnSavePrint)
        Me.pButton.Controls.Add(Me.btnClose)
        Me.pButton.Controls.Add(Me.btnSave)
        Me.pButton.Name = "pButton"
        'lblSeparator
        resources.ApplyResources(Me.lblSeparator, "lblSeparator")
        Me.lblSeparator.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.RootElement.AccessibleDescription = resources.GetString("lblSeparator.RootElement.AccessibleDescription")
        Me.lblSeparator.RootElement.AccessibleName = resources.GetString("lblSeparator.RootElement.AccessibleName")
        Me.lblSeparator.RootElement.Alignment = CType(resources.GetObject("lblSeparator.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblSeparator.RootElement.AngleTransform = CType(resources.GetObject("lblSeparator.RootElement.AngleTransform"), Single)
        Me.lblSeparator.RootElement.FlipText = CType(resources.GetObject("lblSeparator.RootElement.FlipText"), Boolean)
        Me.lblSeparator.RootElement.Margin = CType(resources.GetObject("lblSeparator.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblSeparator.RootElement.Padding = CType(resources.GetObject("lblSeparator.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblSeparator.RootElement.Text = resources.GetString("lblSeparator.RootElement.Text")
        Me.lblSeparator.RootElement.TextOrientation = CType(resources.GetObject("lblSeparator.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'btnSavePrint
        resources.ApplyResources(Me.btnSavePrint, "btnSavePrint")
        Me.btnSavePrint.Name = "btnSavePrint"
        Me.btnSavePrint.RootElement.AccessibleDescription = resources.GetString("btnSavePrint.RootElement.AccessibleDescription")
        Me.btnSavePrint.RootElement.AccessibleName = resources.GetString("btnSavePrint.RootElement.AccessibleName")
        Me.btnSavePrint.RootElement.Alignment = CType(resources.GetObject("btnSavePrint.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSavePrint.RootElement.AngleTransform = CType(resources.GetObject("btnSavePrint.RootElement.AngleTransform"), Single)
        Me.btnSavePrint.RootElement.FlipText = CType(resources.GetObject("btnSavePrint.RootElement.FlipText"), Boolean)
        Me.btnSavePrint.RootElement.Margin = CType(resources.GetObject("btnSavePrint.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSavePrint.RootElement.Padding = CType(resources.GetObject("btnSavePrint.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSavePrint.RootElement.Text = resources.GetString("btnSavePrint.RootElement.Text")
        Me.btnSavePrint.RootElement.TextOrientation = CType(resources.GetObject("btnSavePrint.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSavePrint.TextWrap = True
        CType(Me.btnSavePrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnSavePrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnSavePrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnSavePrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnSavePrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnSavePrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnSavePrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnSavePrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'btnClose
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RootElement.AccessibleDescription = resources.GetString("btnClose.RootElement.AccessibleDescription")
        Me.btnClose.RootElement.AccessibleName = resources.GetString("btnClose.RootElement.AccessibleName")
        Me.btnClose.RootElement.Alignment = CType(resources.GetObject("btnClose.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnClose.RootElement.AngleTransform = CType(resources.GetObject("btnClose.RootElement.AngleTransform"), Single)
        Me.btnClose.RootElement.FlipText = CType(resources.GetObject("btnClose.RootElement.FlipText"), Boolean)
        Me.btnClose.RootElement.Margin = CType(resources.GetObject("btnClose.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Text = resources.GetString("btnClose.RootElement.Text")
        Me.btnClose.RootElement.TextOrientation = CType(resources.GetObject("btnClose.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnClose.TextWrap = True
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'btnSave
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RootElement.AccessibleDescription = resources.GetString("btnSave.RootElement.AccessibleDescription")
        Me.btnSave.RootElement.AccessibleName = resources.GetString("btnSave.RootElement.AccessibleName")
        Me.btnSave.RootElement.Alignment = CType(resources.GetObject("btnSave.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSave.RootElement.AngleTransform = CType(resources.GetObject("btnSave.RootElement.AngleTransform"), Single)
        Me.btnSave.RootElement.FlipText = CType(resources.GetObject("btnSave.RootElement.FlipText"), Boolean)
        Me.btnSave.RootElement.Margin = CType(resources.GetObject("btnSave.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Padding = CType(resources.GetObject("btnSave.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Text = resources.GetString("btnSave.RootElement.Text")
        Me.btnSave.RootElement.TextOrientation = CType(resources.GetObject("btnSave.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSave.TextWrap = True
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding2"), System.Windows.Forms.Padding)
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'pPrintingPreference
        Me.pPrintingPreference.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.pPrintingPreference.BackColor = System.Drawing.Color.Transparent
        Me.pPrintingPreference.Controls.Add(Me.UCChequeNo)
        Me.pPrintingPreference.Controls.Add(Me.ddlChequeBook)
        Me.pPrintingPreference.Controls.Add(Me.lblChqBook)
        Me.pPrintingPreference.Controls.Add(Me.pChequeMode)
        Me.pPrintingPreference.Controls.Add(Me.dtpDate)
        Me.pPrintingPreference.Controls.Add(Me.UCAmount)
        Me.pPrintingPreference.Controls.Add(Me.lblChqAmount)
        Me.pPrintingPreference.Controls.Add(Me.ddlPayee)
        Me.pPrintingPreference.Controls.Add(Me.rdoNew)
        Me.pPrintingPreference.Controls.Add(Me.rdoDatabase)
        Me.pPrintingPreference.Controls.Add(Me.RadLabel1)
        Me.pPrintingPreference.Controls.Add(Me.RadLabel5)
        Me.pPrintingPreference.Controls.Add(Me.txtPayee)
        Me.pPrintingPreference.Controls.Add(Me.lblChqNo)
        Me.pPrintingPreference.Controls.Add(Me.pStep4)
        resources.ApplyResources(Me.pPrintingPreference, "pPrintingPreference")
        Me.pPrintingPreference.ForeColor = System.Drawing.Color.Gray
        Me.pPrintingPreference.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.pPrintingPreference.Name = "pPrintingPreference"
        Me.pPrintingPreference.RootElement.AccessibleDescription = resources.GetString("pPrintingPreference.RootElement.AccessibleDescription")
        Me.pPrintingPreference.RootElement.AccessibleName = resources.GetString("pPrintingPreference.RootElement.AccessibleName")
        Me.pPrintingPreference.RootElement.Alignment = CType(resources.GetObject("pPrintingPreference.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pPrintingPreference.RootElement.AngleTransform = CType(resources.GetObject("pPrintingPreference.RootElement.AngleTransform"), Single)
        Me.pPrintingPreference.RootElement.FlipText = CType(resources.GetObject("pPrintingPreference.RootElement.FlipText"), Boolean)
        Me.pPrintingPreference.RootElement.Margin = CType(resources.GetObject("pPrintingPreference.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pPrintingPreference.RootElement.Padding = CType(resources.GetObject("pPrintingPreference.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pPrintingPreference.RootElement.Text = resources.GetString("pPrintingPreference.RootElement.Text")
        Me.pPrintingPreference.RootElement.TextOrientation = CType(resources.GetObject("pPrintingPreference.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'UCChequeNo
        resources.ApplyResources(Me.UCChequeNo, "UCChequeNo")
        Me.UCChequeNo.Name = "UCChequeNo"
        'ddlChequeBook
        Me.ddlChequeBook.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlChequeBook.DropDownAnimationEnabled = True
        Me.ddlChequeBook.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlChequeBook, "ddlChequeBook")
        Me.ddlChequeBook.Name = "ddlChequeBook"
        Me.ddlChequeBook.RootElement.AccessibleDescription = resources.GetString("ddlChequeBook.RootElement.AccessibleDescription")
        Me.ddlChequeBook.RootElement.AccessibleName = resources.GetString("ddlChequeBook.RootElement.AccessibleName")
        Me.ddlChequeBook.RootElement.Alignment = CType(resources.GetObject("ddlChequeBook.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlChequeBook.RootElement.AngleTransform = CType(resources.GetObject("ddlChequeBook.RootElement.AngleTransform"), Single)
        Me.ddlChequeBook.RootElement.FlipText = CType(resources.GetObject("ddlChequeBook.RootElement.FlipText"), Boolean)
        Me.ddlChequeBook.RootElement.Margin = CType(resources.GetObject("ddlChequeBook.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlChequeBook.RootElement.Padding = CType(resources.GetObject("ddlChequeBook.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlChequeBook.RootElement.Text = resources.GetString("ddlChequeBook.RootElement.Text")
        Me.ddlChequeBook.RootElement.TextOrientation = CType(resources.GetObject("ddlChequeBook.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlChequeBook.ShowImageInEditorArea = True
        'lblChqBook
        resources.ApplyResources(Me.lblChqBook, "lblChqBook")
        Me.lblChqBook.Name = "lblChqBook"
        Me.lblChqBook.RootElement.AccessibleDescription = resources.GetString("lblChqBook.RootElement.AccessibleDescription")
        Me.lblChqBook.RootElement.AccessibleName = resources.GetString("lblChqBook.RootElement.AccessibleName")
        Me.lblChqBook.RootElement.Alignment = CType(resources.GetObject("lblChqBook.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblChqBook.RootElement.AngleTransform = CType(resources.GetObject("lblChqBook.RootElement.AngleTransform"), Single)
        Me.lblChqBook.RootElement.FlipText = CType(resources.GetObject("lblChqBook.RootElement.FlipText"), Boolean)
        Me.lblChqBook.RootElement.Margin = CType(resources.GetObject("lblChqBook.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblChqBook.RootElement.Padding = CType(resources.GetObject("lblChqBook.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblChqBook.RootElement.Text = resources.GetString("lblChqBook.RootElement.Text")
        Me.lblChqBook.RootElement.TextOrientation = CType(resources.GetObject("lblChqBook.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'pChequeMode
        Me.pChequeMode.Controls.Add(Me.LabelDesc)
        Me.pChequeMode.Controls.Add(Me.txtDescription)
        Me.pChequeMode.Controls.Add(Me.RadLabel4)
        Me.pChequeMode.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.pChequeMode, "pChequeMode")
        Me.pChequeMode.Name = "pChequeMode"
        'LabelDesc
        resources.ApplyResources(Me.LabelDesc, "LabelDesc")
        Me.LabelDesc.Name = "LabelDesc"
        Me.LabelDesc.RootElement.AccessibleDescription = resources.GetString("LabelDesc.RootElement.AccessibleDescription")
        Me.LabelDesc.RootElement.AccessibleName = resources.GetString("LabelDesc.RootElement.AccessibleName")
        Me.LabelDesc.RootElement.Alignment = CType(resources.GetObject("LabelDesc.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.LabelDesc.RootElement.AngleTransform = CType(resources.GetObject("LabelDesc.RootElement.AngleTransform"), Single)
        Me.LabelDesc.RootElement.FlipText = CType(resources.GetObject("LabelDesc.RootElement.FlipText"), Boolean)
        Me.LabelDesc.RootElement.Margin = CType(resources.GetObject("LabelDesc.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.LabelDesc.RootElement.Padding = CType(resources.GetObject("LabelDesc.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.LabelDesc.RootElement.Text = resources.GetString("LabelDesc.RootElement.Text")
        Me.LabelDesc.RootElement.TextOrientation = CType(resources.GetObject("LabelDesc.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'txtDescription
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.RootElement.AccessibleDescription = resources.GetString("txtDescription.RootElement.AccessibleDescription")
        Me.txtDescription.RootElement.AccessibleName = resources.GetString("txtDescription.RootElement.AccessibleName")
        Me.txtDescription.RootElement.Alignment = CType(resources.GetObject("txtDescription.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtDescription.RootElement.AngleTransform = CType(resources.GetObject("txtDescription.RootElement.AngleTransform"), Single)
        Me.txtDescription.RootElement.FlipText = CType(resources.GetObject("txtDescription.RootElement.FlipText"), Boolean)
        Me.txtDescription.RootElement.Margin = CType(resources.GetObject("txtDescription.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtDescription.RootElement.Padding = CType(resources.GetObject("txtDescription.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtDescription.RootElement.Text = resources.GetString("txtDescription.RootElement.Text")
        Me.txtDescription.RootElement.TextOrientation = CType(resources.GetObject("txtDescription.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtDescription.TabStop = False
        CType(Me.txtDescription.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text3")
        CType(Me.txtDescription.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        'RadLabel4
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.RootElement.AccessibleDescription = resources.GetString("RadLabel4.RootElement.AccessibleDescription")
        Me.RadLabel4.RootElement.AccessibleName = resources.GetString("RadLabel4.RootElement.AccessibleName")
        Me.RadLabel4.RootElement.Alignment = CType(resources.GetObject("RadLabel4.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel4.RootElement.AngleTransform = CType(resources.GetObject("RadLabel4.RootElement.AngleTransform"), Single)
        Me.RadLabel4.RootElement.FlipText = CType(resources.GetObject("RadLabel4.RootElement.FlipText"), Boolean)
        Me.RadLabel4.RootElement.Margin = CType(resources.GetObject("RadLabel4.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Padding = CType(resources.GetObject("RadLabel4.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Text = resources.GetString("RadLabel4.RootElement.Text")
        Me.RadLabel4.RootElement.TextOrientation = CType(resources.GetObject("RadLabel4.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'Panel1
        Me.Panel1.Controls.Add(Me.chkLine)
        Me.Panel1.Controls.Add(Me.rdoBearer)
        Me.Panel1.Controls.Add(Me.rdoCross)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        'chkLine
        resources.ApplyResources(Me.chkLine, "chkLine")
        Me.chkLine.Name = "chkLine"
        Me.chkLine.RootElement.AccessibleDescription = resources.GetString("chkLine.RootElement.AccessibleDescription")
        Me.chkLine.RootElement.AccessibleName = resources.GetString("chkLine.RootElement.AccessibleName")
        Me.chkLine.RootElement.Alignment = CType(resources.GetObject("chkLine.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkLine.RootElement.AngleTransform = CType(resources.GetObject("chkLine.RootElement.AngleTransform"), Single)
        Me.chkLine.RootElement.FlipText = CType(resources.GetObject("chkLine.RootElement.FlipText"), Boolean)
        Me.chkLine.RootElement.Margin = CType(resources.GetObject("chkLine.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkLine.RootElement.Padding = CType(resources.GetObject("chkLine.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkLine.RootElement.Text = resources.GetString("chkLine.RootElement.Text")
        Me.chkLine.RootElement.TextOrientation = CType(resources.GetObject("chkLine.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'rdoBearer
        resources.ApplyResources(Me.rdoBearer, "rdoBearer")
        Me.rdoBearer.Name = "rdoBearer"
        Me.rdoBearer.RootElement.AccessibleDescription = resources.GetString("rdoBearer.RootElement.AccessibleDescription")
        Me.rdoBearer.RootElement.AccessibleName = resources.GetString("rdoBearer.RootElement.AccessibleName")
        Me.rdoBearer.RootElement.Alignment = CType(resources.GetObject("rdoBearer.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoBearer.RootElement.AngleTransform = CType(resources.GetObject("rdoBearer.RootElement.AngleTransform"), Single)
        Me.rdoBearer.RootElement.FlipText = CType(resources.GetObject("rdoBearer.RootElement.FlipText"), Boolean)
        Me.rdoBearer.RootElement.Margin = CType(resources.GetObject("rdoBearer.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoBearer.RootElement.Padding = CType(resources.GetObject("rdoBearer.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoBearer.RootElement.Text = resources.GetString("rdoBearer.RootElement.Text")
        Me.rdoBearer.RootElement.TextOrientation = CType(resources.GetObject("rdoBearer.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'rdoCross
        resources.ApplyResources(Me.rdoCross, "rdoCross")
        Me.rdoCross.Name = "rdoCross"
        Me.rdoCross.RootElement.AccessibleDescription = resources.GetString("rdoCross.RootElement.AccessibleDescription")
        Me.rdoCross.RootElement.AccessibleName = resources.GetString("rdoCross.RootElement.AccessibleName")
        Me.rdoCross.RootElement.Alignment = CType(resources.GetObject("rdoCross.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoCross.RootElement.AngleTransform = CType(resources.GetObject("rdoCross.RootElement.AngleTransform"), Single)
        Me.rdoCross.RootElement.FlipText = CType(resources.GetObject("rdoCross.RootElement.FlipText"), Boolean)
        Me.rdoCross.RootElement.Margin = CType(resources.GetObject("rdoCross.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoCross.RootElement.Padding = CType(resources.GetObject("rdoCross.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoCross.RootElement.Text = resources.GetString("rdoCross.RootElement.Text")
        Me.rdoCross.RootElement.TextOrientation = CType(resources.GetObject("rdoCross.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.rdoCross.TabStop = True
        Me.rdoCross.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        'dtpDate
        resources.ApplyResources(Me.dtpDate, "dtpDate")
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpDate.MinDate = New Date(CType(0, Long))
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.NullableValue = New Date(2012, 1, 17, 11, 36, 3, 15)
        Me.dtpDate.NullDate = New Date(CType(0, Long))
        Me.dtpDate.RootElement.AccessibleDescription = resources.GetString("dtpDate.RootElement.AccessibleDescription")
        Me.dtpDate.RootElement.AccessibleName = resources.GetString("dtpDate.RootElement.AccessibleName")
        Me.dtpDate.RootElement.Alignment = CType(resources.GetObject("dtpDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtpDate.RootElement.AngleTransform = CType(resources.GetObject("dtpDate.RootElement.AngleTransform"), Single)
        Me.dtpDate.RootElement.FlipText = CType(resources.GetObject("dtpDate.RootElement.FlipText"), Boolean)
        Me.dtpDate.RootElement.Margin = CType(resources.GetObject("dtpDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtpDate.RootElement.Padding = CType(resources.GetObject("dtpDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtpDate.RootElement.Text = resources.GetString("dtpDate.RootElement.Text")
        Me.dtpDate.RootElement.TextOrientation = CType(resources.GetObject("dtpDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtpDate.TabStop = False
        Me.dtpDate.Value = New Date(2012, 1, 17, 11, 36, 3, 15)
        'UCAmount
        resources.ApplyResources(Me.UCAmount, "UCAmount")
        Me.UCAmount.Name = "UCAmount"
        'lblChqAmount
        resources.ApplyResources(Me.lblChqAmount, "lblChqAmount")
        Me.lblChqAmount.Name = "lblChqAmount"
        Me.lblChqAmount.RootElement.AccessibleDescription = resources.GetString("lblChqAmount.RootElement.AccessibleDescription")
        Me.lblChqAmount.RootElement.AccessibleName = resources.GetString("lblChqAmount.RootElement.AccessibleName")
        Me.lblChqAmount.RootElement.Alignment = CType(resources.GetObject("lblChqAmount.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblChqAmount.RootElement.AngleTransform = CType(resources.GetObject("lblChqAmount.RootElement.AngleTransform"), Single)
        Me.lblChqAmount.RootElement.FlipText = CType(resources.GetObject("lblChqAmount.RootElement.FlipText"), Boolean)
        Me.lblChqAmount.RootElement.Margin = CType(resources.GetObject("lblChqAmount.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblChqAmount.RootElement.Padding = CType(resources.GetObject("lblChqAmount.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblChqAmount.RootElement.Text = resources.GetString("lblChqAmount.RootElement.Text")
        Me.lblChqAmount.RootElement.TextOrientation = CType(resources.GetObject("lblChqAmount.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'ddlPayee
        Me.ddlPayee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlPayee.DropDownAnimationEnabled = True
        resources.ApplyResources(Me.ddlPayee, "ddlPayee")
        Me.ddlPayee.Name = "ddlPayee"
        Me.ddlPayee.RootElement.AccessibleDescription = resources.GetString("ddlPayee.RootElement.AccessibleDescription")
        Me.ddlPayee.RootElement.AccessibleName = resources.GetString("ddlPayee.RootElement.AccessibleName")
        Me.ddlPayee.RootElement.Alignment = CType(resources.GetObject("ddlPayee.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlPayee.RootElement.AngleTransform = CType(resources.GetObject("ddlPayee.RootElement.AngleTransform"), Single)
        Me.ddlPayee.RootElement.FlipText = CType(resources.GetObject("ddlPayee.RootElement.FlipText"), Boolean)
        Me.ddlPayee.RootElement.Margin = CType(resources.GetObject("ddlPayee.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlPayee.RootElement.Padding = CType(resources.GetObject("ddlPayee.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlPayee.RootElement.Text = resources.GetString("ddlPayee.RootElement.Text")
        Me.ddlPayee.RootElement.TextOrientation = CType(resources.GetObject("ddlPayee.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlPayee.ShowImageInEditorArea = True
        'rdoNew
        resources.ApplyResources(Me.rdoNew, "rdoNew")
        Me.rdoNew.Name = "rdoNew"
        Me.rdoNew.RootElement.AccessibleDescription = resources.GetString("rdoNew.RootElement.AccessibleDescription")
        Me.rdoNew.RootElement.AccessibleName = resources.GetString("rdoNew.RootElement.AccessibleName")
        Me.rdoNew.RootElement.Alignment = CType(resources.GetObject("rdoNew.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoNew.RootElement.AngleTransform = CType(resources.GetObject("rdoNew.RootElement.AngleTransform"), Single)
        Me.rdoNew.RootElement.FlipText = CType(resources.GetObject("rdoNew.RootElement.FlipText"), Boolean)
        Me.rdoNew.RootElement.Margin = CType(resources.GetObject("rdoNew.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoNew.RootElement.Padding = CType(resources.GetObject("rdoNew.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoNew.RootElement.Text = resources.GetString("rdoNew.RootElement.Text")
        Me.rdoNew.RootElement.TextOrientation = CType(resources.GetObject("rdoNew.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'rdoDatabase
        resources.ApplyResources(Me.rdoDatabase, "rdoDatabase")
        Me.rdoDatabase.Name = "rdoDatabase"
        Me.rdoDatabase.RootElement.AccessibleDescription = resources.GetString("rdoDatabase.RootElement.AccessibleDescription")
        Me.rdoDatabase.RootElement.AccessibleName = resources.GetString("rdoDatabase.RootElement.AccessibleName")
        Me.rdoDatabase.RootElement.Alignment = CType(resources.GetObject("rdoDatabase.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDatabase.RootElement.AngleTransform = CType(resources.GetObject("rdoDatabase.RootElement.AngleTransform"), Single)
        Me.rdoDatabase.RootElement.FlipText = CType(resources.GetObject("rdoDatabase.RootElement.FlipText"), Boolean)
        Me.rdoDatabase.RootElement.Margin = CType(resources.GetObject("rdoDatabase.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDatabase.RootElement.Padding = CType(resources.GetObject("rdoDatabase.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDatabase.RootElement.Text = resources.GetString("rdoDatabase.RootElement.Text")
        Me.rdoDatabase.RootElement.TextOrientation = CType(resources.GetObject("rdoDatabase.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.rdoDatabase.TabStop = True
        Me.rdoDatabase.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        'RadLabel1
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.RootElement.AccessibleDescription = resources.GetString("RadLabel1.RootElement.AccessibleDescription")
        Me.RadLabel1.RootElement.AccessibleName = resources.GetString("RadLabel1.RootElement.AccessibleName")
        Me.RadLabel1.RootElement.Alignment = CType(resources.GetObject("RadLabel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel1.RootElement.AngleTransform = CType(resources.GetObject("RadLabel1.RootElement.AngleTransform"), Single)
        Me.RadLabel1.RootElement.FlipText = CType(resources.GetObject("RadLabel1.RootElement.FlipText"), Boolean)
        Me.RadLabel1.RootElement.Margin = CType(resources.GetObject("RadLabel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Padding = CType(resources.GetObject("RadLabel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Text = resources.GetString("RadLabel1.RootElement.Text")
        Me.RadLabel1.RootElement.TextOrientation = CType(resources.GetObject("RadLabel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'RadLabel5
        resources.ApplyResources(Me.RadLabel5, "RadLabel5")
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.RootElement.AccessibleDescription = resources.GetString("RadLabel5.RootElement.AccessibleDescription")
        Me.RadLabel5.RootElement.AccessibleName = resources.GetString("RadLabel5.RootElement.AccessibleName")
        Me.RadLabel5.RootElement.Alignment = CType(resources.GetObject("RadLabel5.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel5.RootElement.AngleTransform = CType(resources.GetObject("RadLabel5.RootElement.AngleTransform"), Single)
        Me.RadLabel5.RootElement.FlipText = CType(resources.GetObject("RadLabel5.RootElement.FlipText"), Boolean)
        Me.RadLabel5.RootElement.Margin = CType(resources.GetObject("RadLabel5.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel5.RootElement.Padding = CType(resources.GetObject("RadLabel5.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel5.RootElement.Text = resources.GetString("RadLabel5.RootElement.Text")
        Me.RadLabel5.RootElement.TextOrientation = CType(resources.GetObject("RadLabel5.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'txtPayee
        resources.ApplyResources(Me.txtPayee, "txtPayee")
        Me.txtPayee.Name = "txtPayee"
        Me.txtPayee.RootElement.AccessibleDescription = resources.GetString("txtPayee.RootElement.AccessibleDescription")
        Me.txtPayee.RootElement.AccessibleName = resources.GetString("txtPayee.RootElement.AccessibleName")
        Me.txtPayee.RootElement.Alignment = CType(resources.GetObject("txtPayee.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtPayee.RootElement.AngleTransform = CType(resources.GetObject("txtPayee.RootElement.AngleTransform"), Single)
        Me.txtPayee.RootElement.FlipText = CType(resources.GetObject("txtPayee.RootElement.FlipText"), Boolean)
        Me.txtPayee.RootElement.Margin = CType(resources.GetObject("txtPayee.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtPayee.RootElement.Padding = CType(resources.GetObject("txtPayee.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtPayee.RootElement.Text = resources.GetString("txtPayee.RootElement.Text")
        Me.txtPayee.RootElement.TextOrientation = CType(resources.GetObject("txtPayee.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtPayee.TabStop = False
        CType(Me.txtPayee.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text4")
        'lblChqNo
        resources.ApplyResources(Me.lblChqNo, "lblChqNo")
        Me.lblChqNo.Name = "lblChqNo"
        Me.lblChqNo.RootElement.AccessibleDescription = resources.GetString("lblChqNo.RootElement.AccessibleDescription")
        Me.lblChqNo.RootElement.AccessibleName = resources.GetString("lblChqNo.RootElement.AccessibleName")
        Me.lblChqNo.RootElement.Alignment = CType(resources.GetObject("lblChqNo.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblChqNo.RootElement.AngleTransform = CType(resources.GetObject("lblChqNo.RootElement.AngleTransform"), Single)
        Me.lblChqNo.RootElement.FlipText = CType(resources.GetObject("lblChqNo.RootElement.FlipText"), Boolean)
        Me.lblChqNo.RootElement.Margin = CType(resources.GetObject("lblChqNo.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblChqNo.RootElement.Padding = CType(resources.GetObject("lblChqNo.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblChqNo.RootElement.Text = resources.GetString("lblChqNo.RootElement.Text")
        Me.lblChqNo.RootElement.TextOrientation = CType(resources.GetObject("lblChqNo.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'pStep4
        resources.ApplyResources(Me.pStep4, "pStep4")
        Me.pStep4.Name = "pStep4"
        Me.pStep4.TabStop = False
        'chkAuthPerson
        resources.ApplyResources(Me.chkAuthPerson, "chkAuthPerson")
        Me.chkAuthPerson.Name = "chkAuthPerson"
        Me.chkAuthPerson.RootElement.AccessibleDescription = resources.GetString("chkAuthPerson.RootElement.AccessibleDescription")
        Me.chkAuthPerson.RootElement.AccessibleName = resources.GetString("chkAuthPerson.RootElement.AccessibleName")
        Me.chkAuthPerson.RootElement.Alignment = CType(resources.GetObject("chkAuthPerson.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkAuthPerson.RootElement.AngleTransform = CType(resources.GetObject("chkAuthPerson.RootElement.AngleTransform"), Single)
        Me.chkAuthPerson.RootElement.FlipText = CType(resources.GetObject("chkAuthPerson.RootElement.FlipText"), Boolean)
        Me.chkAuthPerson.RootElement.Margin = CType(resources.GetObject("chkAuthPerson.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkAuthPerson.RootElement.Padding = CType(resources.GetObject("chkAuthPerson.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkAuthPerson.RootElement.Text = resources.GetString("chkAuthPerson.RootElement.Text")
        Me.chkAuthPerson.RootElement.TextOrientation = CType(resources.GetObject("chkAuthPerson.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'chkCompany
        Me.chkCompany.Controls.Add(Me.pStep2)
        resources.ApplyResources(Me.chkCompany, "chkCompany")
        Me.chkCompany.Name = "chkCompany"
        Me.chkCompany.RootElement.AccessibleDescription = resources.GetString("chkCompany.RootElement.AccessibleDescription")
        Me.chkCompany.RootElement.AccessibleName = resources.GetString("chkCompany.RootElement.AccessibleName")
        Me.chkCompany.RootElement.Alignment = CType(resources.GetObject("chkCompany.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkCompany.RootElement.AngleTransform = CType(resources.GetObject("chkCompany.RootElement.AngleTransform"), Single)
        Me.chkCompany.RootElement.FlipText = CType(resources.GetObject("chkCompany.RootElement.FlipText"), Boolean)
        Me.chkCompany.RootElement.Margin = CType(resources.GetObject("chkCompany.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkCompany.RootElement.Padding = CType(resources.GetObject("chkCompany.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkCompany.RootElement.Text = resources.GetString("chkCompany.RootElement.Text")
        Me.chkCompany.RootElement.TextOrientation = CType(resources.GetObject("chkCompany.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'pStep2
        resources.ApplyResources(Me.pStep2, "pStep2")
        Me.pStep2.Name = "pStep2"
        Me.pStep2.TabStop = False
        'PrintDialog1
        Me.PrintDialog1.UseEXDialog = True
        'PrintPreviewDialog1
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        'RadGroupBox1
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.RadGroupBox1.Controls.Add(Me.pStep1)
        Me.RadGroupBox1.Controls.Add(Me.chkCompany)
        Me.RadGroupBox1.Controls.Add(Me.chkAuthPerson)
        Me.RadGroupBox1.Controls.Add(Me.pLayout)
        resources.ApplyResources(Me.RadGroupBox1, "RadGroupBox1")
        Me.RadGroupBox1.ForeColor = System.Drawing.Color.Gray
        Me.RadGroupBox1.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.RootElement.AccessibleDescription = resources.GetString("RadGroupBox1.RootElement.AccessibleDescription")
        Me.RadGroupBox1.RootElement.AccessibleName = resources.GetString("RadGroupBox1.RootElement.AccessibleName")
        Me.RadGroupBox1.RootElement.Alignment = CType(resources.GetObject("RadGroupBox1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadGroupBox1.RootElement.AngleTransform = CType(resources.GetObject("RadGroupBox1.RootElement.AngleTransform"), Single)
        Me.RadGroupBox1.RootElement.FlipText = CType(resources.GetObject("RadGroupBox1.RootElement.FlipText"), Boolean)
        Me.RadGroupBox1.RootElement.Margin = CType(resources.GetObject("RadGroupBox1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadGroupBox1.RootElement.Padding = CType(resources.GetObject("RadGroupBox1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadGroupBox1.RootElement.Text = resources.GetString("RadGroupBox1.RootElement.Text")
        Me.RadGroupBox1.RootElement.TextOrientation = CType(resources.GetObject("RadGroupBox1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'pStep1
        resources.ApplyResources(Me.pStep1, "pStep1")
        Me.pStep1.Name = "pStep1"
        Me.pStep1.TabStop = False
        'ToolTip1
        Me.ToolTip1.BackColor = System.Drawing.Color.White
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "ValmeRex 7.0"
        'object_80fef6f0_c456_4255_b3ca_d47b3bf537f3
        resources.ApplyResources(Me.object_80fef6f0_c456_4255_b3ca_d47b3bf537f3, "object_80fef6f0_c456_4255_b3ca_d47b3bf537f3")
        Me.object_80fef6f0_c456_4255_b3ca_d47b3bf537f3.Name = "object_80fef6f0_c456_4255_b3ca_d47b3bf537f3"
        Me.object_80fef6f0_c456_4255_b3ca_d47b3bf537f3.StretchHorizontally = True
        Me.object_80fef6f0_c456_4255_b3ca_d47b3bf537f3.StretchVertically = True
        Me.object_80fef6f0_c456_4255_b3ca_d47b3bf537f3.Visibility = Telerik.WinControls.ElementVisibility.Visible
        'Timer1
        Me.Timer1.Interval = 1000
        'Timer2
        Me.Timer2.Interval = 1000
        'picSignature
        Me.picSignature.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.picSignature, "picSignature")
        Me.picSignature.Name = "picSignature"
        Me.picSignature.TabStop = False
        'ChequePrinting
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadGroupBox1)
        Me.Controls.Add(Me.pPrintingPreference)
        Me.Controls.Add(Me.pButton)
        Me.ForeColor = System.Drawing.Color.Gray
        Me.Name = "ChequePrinting"
        Me.pLayout.ResumeLayout(False)
        Me.pLayout.PerformLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblpicReady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblpicPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblpicDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblpicAmtWords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblpicChqAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSavePrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pPrintingPreference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPrintingPreference.ResumeLayout(False)
        Me.pPrintingPreference.PerformLayout()
        CType(Me.ddlChequeBook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChqBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pChequeMode.ResumeLayout(False)
        Me.pChequeMode.PerformLayout()
        CType(Me.LabelDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoBearer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoCross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChqAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChqNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStep4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAuthPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.chkCompany.ResumeLayout(False)
        CType(Me.pStep2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.RadGroupBox1.PerformLayout()
        CType(Me.pStep1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
