Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    ' The designer part: the controls of the screen, the grid columns and summaries, and the
    ' business objects and tables the code parts declare without New.
    Public Sub New()
        InitializeComponent()
        colDescription = New Telerik.WinControls.UI.GridViewTextBoxColumn("Description")
        colACCat = New Telerik.WinControls.UI.GridViewComboBoxColumn("A/C Cat")
        colACCode = New Telerik.WinControls.UI.GridViewComboBoxColumn("A/C Code")
        colAmount = New Telerik.WinControls.UI.GridViewTextBoxColumn("Amount")
        Tax1 = New Telerik.WinControls.UI.GridViewCheckBoxColumn("Tax1")
        Tax2 = New Telerik.WinControls.UI.GridViewCheckBoxColumn("Tax2")
        Tax3 = New Telerik.WinControls.UI.GridViewCheckBoxColumn("Tax3")
        TaxRate1 = New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRate1")
        TaxRate2 = New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRate2")
        TaxRate3 = New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRate3")
        AmountTax = New Telerik.WinControls.UI.GridViewDecimalColumn() With {.Name = "Include Tax Amount", .HeaderText = "Include Tax Amount"}
        summaryAmount = New Telerik.WinControls.UI.GridViewSummaryItem
        summaryTaxAmount = New Telerik.WinControls.UI.GridViewSummaryItem

        oBLAlignDetail = New BL.clsAlignmentDetail : oBLPayee = New BL.clsCustomer_Payee : oBLCompany = New BL.clsCompany
        oBLAccount = New BL.clsAccount : oBLIssuedCheque = New BL.clsIssuedChq_Voucher : oBLVoucher = New BL.clsVoucherSetup
        oBLACCat = New BL.clsACCategory : oBLACCode = New BL.clsACCode : oBLWithdwlType = New BL.clsWithdrawalType
        oBLChqBook = New BL.clsChequeBook : oBLAmountFormat = New BL.clsAmountFormat : oBLPrinter = New BL.clsDefaultPrinter
        oVouDetail = New Modal.clsVoucherDetial : oWithdwlType = New Modal.clsWithdrawalType
        oPayee = New Modal.clsCustomer_Payee : oIssuedCheque = New Modal.clsIssuedChq_Vou : objValidate = New clsValidateChq_VouNo
        dtAlignmentDetail = New DataTable : dtPayee = New DataTable : dtVoucher = New DataTable : dtCompany = New DataTable
        dtAccount = New DataTable : dtIssuedCheque = New DataTable : dtVoucherSetup = New DataTable : dtACCat = New DataTable
        dtACCode = New DataTable : dtWithdwlType = New DataTable : dtChqBook = New DataTable : dtSelectByBookID = New DataTable
        dtAmountFormat = New DataTable : dtPrinter = New DataTable : dt = New DataTable
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Private QuickAlign As String
    Private cpn As String
    Private StarAmountWord As Boolean = False
    Private starAmount As Boolean = False
    Private AllCapAmount As Boolean = False
    Private showACPayee As Boolean = False
    Private start As Boolean
    Private ChequeNo As Integer
    Private lastLength As Integer = 0
    Private index As Integer
    Private index1 As Integer
    Private tempString As String
    Private tempindex As Integer
    Private tempindex2 As Integer
    Private tempindex3 As Integer
    Private tempindex4 As Integer
    Private NumberFormat As Integer
    Private g As Graphics
    Private StringSize As New SizeF
    Private LayoutArea As New SizeF
    Private NewStringFormat As New StringFormat
    Private intLinesFilled As Integer
    Private intCharactersFitted As Integer
    Private objAmtWords As New clsAmountToWords
    Private objnewAmount As New clsAmountInWords
    Private filepath As String = System.Windows.Forms.Application.StartupPath & "\Cheque\ChqTemplate\"
    Private dttempCode As New DataTable
    Private dtBank As New DataTable
    Private dtChqAdjust As New DataTable
    Private oBLBank As New BL.clsBank
    Private oBLChq_LRTB As New BL.clsChq_LRTB

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pVou = New Telerik.WinControls.UI.RadPanel()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.UCVoucherNo = New ValmeRex.NumericControl()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.dtpDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.rdoDatabase = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoNew = New Telerik.WinControls.UI.RadRadioButton()
        Me.ddlPayee = New Telerik.WinControls.UI.RadDropDownList()
        Me.txtPayee = New Telerik.WinControls.UI.RadTextBox()
        Me.lblChqBook = New Telerik.WinControls.UI.RadLabel()
        Me.ddlChequeBook = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblChqNo = New Telerik.WinControls.UI.RadLabel()
        Me.UCChequeNo = New ValmeRex.NumericControl()
        Me.btnVItem = New Telerik.WinControls.UI.RadButton()
        Me.pChequeMode = New System.Windows.Forms.Panel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdoCross = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoBearer = New Telerik.WinControls.UI.RadRadioButton()
        Me.chkLine = New Telerik.WinControls.UI.RadCheckBox()
        Me.chk_printcheque = New System.Windows.Forms.CheckBox()
        Me.drpVoucher = New Telerik.WinControls.UI.RadDropDownList()
        Me.pVoucher = New Telerik.WinControls.UI.RadPanel()
        Me.gvVoucher = New Telerik.WinControls.UI.RadGridView()
        Me.pPrintingPreference = New Telerik.WinControls.UI.RadGroupBox()
        Me.pLayout = New System.Windows.Forms.Panel()
        Me.chkCompany = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkAuthPerson = New Telerik.WinControls.UI.RadCheckBox()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.lblSeparator = New Telerik.WinControls.UI.RadLabel()
        Me.btnSavePrint = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.lblACPay = New System.Windows.Forms.Label()
        Me.lblLine = New Telerik.WinControls.UI.RadLabel()
        Me.lblRecipient = New System.Windows.Forms.Label()
        Me.lblAmountWord1 = New System.Windows.Forms.Label()
        Me.lblAmountWord2 = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblDigitalSignature = New System.Windows.Forms.PictureBox()
        Me.lblAuthorizedPerson = New System.Windows.Forms.Label()
        Me.lblD1 = New System.Windows.Forms.Label()
        Me.lblD2 = New System.Windows.Forms.Label()
        Me.lblSeparator1 = New System.Windows.Forms.Label()
        Me.lblM1 = New System.Windows.Forms.Label()
        Me.lblM2 = New System.Windows.Forms.Label()
        Me.lblSeparator2 = New System.Windows.Forms.Label()
        Me.lblY1 = New System.Windows.Forms.Label()
        Me.lblY2 = New System.Windows.Forms.Label()
        Me.lblY3 = New System.Windows.Forms.Label()
        Me.lblY4 = New System.Windows.Forms.Label()
        Me.lblM3 = New System.Windows.Forms.Label()
        Me.CS = New System.Windows.Forms.Label()
        Me.fm = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'pVou
        '
        Me.pVou.Name = "pVou"
        Me.pVou.Location = New System.Drawing.Point(10, 5)
        Me.pVou.Size = New System.Drawing.Size(970, 120)
        Me.pVou.Text = ""
        '
        'RadLabel6
        '
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Location = New System.Drawing.Point(10, 4)
        Me.RadLabel6.Size = New System.Drawing.Size(200, 18)
        Me.RadLabel6.Text = "VOUCHER NO:"
        Me.pVou.Controls.Add(Me.RadLabel6)
        '
        'UCVoucherNo
        '
        Me.UCVoucherNo.Name = "UCVoucherNo"
        Me.UCVoucherNo.Location = New System.Drawing.Point(10, 23)
        Me.UCVoucherNo.Size = New System.Drawing.Size(150, 22)
        Me.pVou.Controls.Add(Me.UCVoucherNo)
        '
        'RadLabel1
        '
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Location = New System.Drawing.Point(230, 4)
        Me.RadLabel1.Size = New System.Drawing.Size(100, 18)
        Me.RadLabel1.Text = "Cheque Date"
        Me.pVou.Controls.Add(Me.RadLabel1)
        '
        'dtpDate
        '
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Location = New System.Drawing.Point(230, 23)
        Me.dtpDate.Size = New System.Drawing.Size(140, 20)
        Me.pVou.Controls.Add(Me.dtpDate)
        '
        'RadLabel5
        '
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Location = New System.Drawing.Point(10, 55)
        Me.RadLabel5.Size = New System.Drawing.Size(60, 18)
        Me.RadLabel5.Text = "Payee"
        Me.pVou.Controls.Add(Me.RadLabel5)
        '
        'rdoDatabase
        '
        Me.rdoDatabase.Name = "rdoDatabase"
        Me.rdoDatabase.Location = New System.Drawing.Point(75, 55)
        Me.rdoDatabase.Size = New System.Drawing.Size(90, 18)
        Me.rdoDatabase.Text = "From List"
        Me.rdoDatabase.IsChecked = True
        Me.pVou.Controls.Add(Me.rdoDatabase)
        '
        'rdoNew
        '
        Me.rdoNew.Name = "rdoNew"
        Me.rdoNew.Location = New System.Drawing.Point(170, 55)
        Me.rdoNew.Size = New System.Drawing.Size(70, 18)
        Me.rdoNew.Text = "New"
        Me.pVou.Controls.Add(Me.rdoNew)
        '
        'ddlPayee
        '
        Me.ddlPayee.Name = "ddlPayee"
        Me.ddlPayee.Location = New System.Drawing.Point(10, 78)
        Me.ddlPayee.Size = New System.Drawing.Size(300, 20)
        Me.pVou.Controls.Add(Me.ddlPayee)
        '
        'txtPayee
        '
        Me.txtPayee.Name = "txtPayee"
        Me.txtPayee.Location = New System.Drawing.Point(10, 78)
        Me.txtPayee.Size = New System.Drawing.Size(300, 20)
        Me.txtPayee.Visible = False
        Me.pVou.Controls.Add(Me.txtPayee)
        '
        'lblChqBook
        '
        Me.lblChqBook.Name = "lblChqBook"
        Me.lblChqBook.Location = New System.Drawing.Point(400, 4)
        Me.lblChqBook.Size = New System.Drawing.Size(120, 18)
        Me.lblChqBook.Text = "Cheque Book"
        Me.pVou.Controls.Add(Me.lblChqBook)
        '
        'ddlChequeBook
        '
        Me.ddlChequeBook.Name = "ddlChequeBook"
        Me.ddlChequeBook.Location = New System.Drawing.Point(400, 23)
        Me.ddlChequeBook.Size = New System.Drawing.Size(150, 20)
        Me.pVou.Controls.Add(Me.ddlChequeBook)
        '
        'lblChqNo
        '
        Me.lblChqNo.Name = "lblChqNo"
        Me.lblChqNo.Location = New System.Drawing.Point(659, 4)
        Me.lblChqNo.Size = New System.Drawing.Size(100, 18)
        Me.lblChqNo.Text = "Cheque No."
        Me.pVou.Controls.Add(Me.lblChqNo)
        '
        'UCChequeNo
        '
        Me.UCChequeNo.Name = "UCChequeNo"
        Me.UCChequeNo.Location = New System.Drawing.Point(659, 23)
        Me.UCChequeNo.Size = New System.Drawing.Size(95, 22)
        Me.pVou.Controls.Add(Me.UCChequeNo)
        '
        'btnVItem
        '
        Me.btnVItem.Name = "btnVItem"
        Me.btnVItem.Location = New System.Drawing.Point(762, 18)
        Me.btnVItem.Size = New System.Drawing.Size(100, 26)
        Me.btnVItem.Text = "Voucher Item"
        Me.pVou.Controls.Add(Me.btnVItem)
        '
        'pChequeMode
        '
        Me.pChequeMode.Name = "pChequeMode"
        Me.pChequeMode.Location = New System.Drawing.Point(330, 50)
        Me.pChequeMode.Size = New System.Drawing.Size(560, 60)
        Me.pVou.Controls.Add(Me.pChequeMode)
        '
        'RadLabel4
        '
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Location = New System.Drawing.Point(0, 8)
        Me.RadLabel4.Size = New System.Drawing.Size(90, 18)
        Me.RadLabel4.Text = "Cheque Type"
        Me.pChequeMode.Controls.Add(Me.RadLabel4)
        '
        'Panel1
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Location = New System.Drawing.Point(95, 3)
        Me.Panel1.Size = New System.Drawing.Size(260, 28)
        Me.pChequeMode.Controls.Add(Me.Panel1)
        '
        'rdoCross
        '
        Me.rdoCross.Name = "rdoCross"
        Me.rdoCross.Location = New System.Drawing.Point(0, 5)
        Me.rdoCross.Size = New System.Drawing.Size(80, 18)
        Me.rdoCross.Text = "Cross"
        Me.rdoCross.IsChecked = True
        Me.Panel1.Controls.Add(Me.rdoCross)
        '
        'rdoBearer
        '
        Me.rdoBearer.Name = "rdoBearer"
        Me.rdoBearer.Location = New System.Drawing.Point(85, 5)
        Me.rdoBearer.Size = New System.Drawing.Size(80, 18)
        Me.rdoBearer.Text = "Bearer"
        Me.Panel1.Controls.Add(Me.rdoBearer)
        '
        'chkLine
        '
        Me.chkLine.Name = "chkLine"
        Me.chkLine.Location = New System.Drawing.Point(170, 5)
        Me.chkLine.Size = New System.Drawing.Size(80, 18)
        Me.chkLine.Text = "Line"
        Me.Panel1.Controls.Add(Me.chkLine)
        '
        'chk_printcheque
        '
        Me.chk_printcheque.Name = "chk_printcheque"
        Me.chk_printcheque.Location = New System.Drawing.Point(370, 6)
        Me.chk_printcheque.Size = New System.Drawing.Size(180, 20)
        Me.chk_printcheque.Text = "Print Cheque"
        Me.chk_printcheque.Checked = True
        Me.pChequeMode.Controls.Add(Me.chk_printcheque)
        '
        'drpVoucher
        '
        Me.drpVoucher.Name = "drpVoucher"
        Me.drpVoucher.Location = New System.Drawing.Point(370, 32)
        Me.drpVoucher.Size = New System.Drawing.Size(10, 20)
        Me.drpVoucher.Visible = False
        Me.pChequeMode.Controls.Add(Me.drpVoucher)
        '
        'pVoucher
        '
        Me.pVoucher.Name = "pVoucher"
        Me.pVoucher.Location = New System.Drawing.Point(10, 130)
        Me.pVoucher.Size = New System.Drawing.Size(970, 170)
        '
        'gvVoucher
        '
        Me.gvVoucher.Name = "gvVoucher"
        Me.gvVoucher.Location = New System.Drawing.Point(0, 0)
        Me.gvVoucher.Size = New System.Drawing.Size(970, 170)
        Me.gvVoucher.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pVoucher.Controls.Add(Me.gvVoucher)
        '
        'pPrintingPreference
        '
        Me.pPrintingPreference.Name = "pPrintingPreference"
        Me.pPrintingPreference.Location = New System.Drawing.Point(10, 305)
        Me.pPrintingPreference.Size = New System.Drawing.Size(970, 330)
        Me.pPrintingPreference.Text = "Cheque"
        '
        'pLayout
        '
        Me.pLayout.Name = "pLayout"
        Me.pLayout.Location = New System.Drawing.Point(20, 20)
        Me.pLayout.Size = New System.Drawing.Size(700, 300)
        Me.pLayout.BackColor = System.Drawing.Color.White
        Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPrintingPreference.Controls.Add(Me.pLayout)
        '
        'chkCompany
        '
        Me.chkCompany.Name = "chkCompany"
        Me.chkCompany.Location = New System.Drawing.Point(740, 40)
        Me.chkCompany.Size = New System.Drawing.Size(200, 18)
        Me.chkCompany.Text = "Print Company Name"
        Me.pPrintingPreference.Controls.Add(Me.chkCompany)
        '
        'chkAuthPerson
        '
        Me.chkAuthPerson.Name = "chkAuthPerson"
        Me.chkAuthPerson.Location = New System.Drawing.Point(740, 70)
        Me.chkAuthPerson.Size = New System.Drawing.Size(200, 18)
        Me.chkAuthPerson.Text = "Print Authorized Signatory"
        Me.pPrintingPreference.Controls.Add(Me.chkAuthPerson)
        '
        'pButton
        '
        Me.pButton.Name = "pButton"
        Me.pButton.Location = New System.Drawing.Point(10, 640)
        Me.pButton.Size = New System.Drawing.Size(970, 45)
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Location = New System.Drawing.Point(10, 8)
        Me.btnSave.Size = New System.Drawing.Size(100, 28)
        Me.btnSave.Text = "Save"
        Me.pButton.Controls.Add(Me.btnSave)
        '
        'lblSeparator
        '
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.Location = New System.Drawing.Point(112, 8)
        Me.lblSeparator.Size = New System.Drawing.Size(4, 28)
        Me.lblSeparator.Text = ""
        Me.pButton.Controls.Add(Me.lblSeparator)
        '
        'btnSavePrint
        '
        Me.btnSavePrint.Name = "btnSavePrint"
        Me.btnSavePrint.Location = New System.Drawing.Point(118, 8)
        Me.btnSavePrint.Size = New System.Drawing.Size(120, 28)
        Me.btnSavePrint.Text = "Save && Print"
        Me.pButton.Controls.Add(Me.btnSavePrint)
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Location = New System.Drawing.Point(242, 8)
        Me.btnClose.Size = New System.Drawing.Size(100, 28)
        Me.btnClose.Text = "Close"
        Me.pButton.Controls.Add(Me.btnClose)
        '
        'lblACPay
        '
        Me.lblACPay.Name = "lblACPay"
        Me.lblACPay.Location = New System.Drawing.Point(20, 15)
        Me.lblACPay.Size = New System.Drawing.Size(160, 34)
        Me.lblACPay.BackColor = System.Drawing.Color.Transparent
        Me.lblACPay.Text = "NOT NEGOTIABLE" & vbNewLine & "A/C PAYEE ONLY"
        Me.pLayout.Controls.Add(Me.lblACPay)
        '
        'lblLine
        '
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Location = New System.Drawing.Point(20, 60)
        Me.lblLine.Size = New System.Drawing.Size(660, 2)
        Me.lblLine.Text = ""
        Me.lblLine.BackColor = System.Drawing.Color.Black
        Me.pLayout.Controls.Add(Me.lblLine)
        '
        'lblRecipient
        '
        Me.lblRecipient.Name = "lblRecipient"
        Me.lblRecipient.Location = New System.Drawing.Point(60, 80)
        Me.lblRecipient.Size = New System.Drawing.Size(480, 22)
        Me.lblRecipient.Text = "Recipient"
        Me.lblRecipient.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblRecipient)
        '
        'lblAmountWord1
        '
        Me.lblAmountWord1.Name = "lblAmountWord1"
        Me.lblAmountWord1.Location = New System.Drawing.Point(90, 120)
        Me.lblAmountWord1.Size = New System.Drawing.Size(400, 22)
        Me.lblAmountWord1.Text = "Amount in Words#1"
        Me.lblAmountWord1.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblAmountWord1)
        '
        'lblAmountWord2
        '
        Me.lblAmountWord2.Name = "lblAmountWord2"
        Me.lblAmountWord2.Location = New System.Drawing.Point(40, 150)
        Me.lblAmountWord2.Size = New System.Drawing.Size(440, 22)
        Me.lblAmountWord2.Text = "Amount in Words#2"
        Me.lblAmountWord2.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblAmountWord2)
        '
        'lblAmount
        '
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Location = New System.Drawing.Point(500, 125)
        Me.lblAmount.Size = New System.Drawing.Size(180, 26)
        Me.lblAmount.Text = "0.00"
        Me.lblAmount.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblAmount)
        '
        'lblCompany
        '
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Location = New System.Drawing.Point(460, 190)
        Me.lblCompany.Size = New System.Drawing.Size(220, 20)
        Me.lblCompany.Text = "Company Name"
        Me.lblCompany.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblCompany)
        '
        'lblDigitalSignature
        '
        Me.lblDigitalSignature.Name = "lblDigitalSignature"
        Me.lblDigitalSignature.Location = New System.Drawing.Point(460, 215)
        Me.lblDigitalSignature.Size = New System.Drawing.Size(180, 45)
        Me.lblDigitalSignature.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pLayout.Controls.Add(Me.lblDigitalSignature)
        '
        'lblAuthorizedPerson
        '
        Me.lblAuthorizedPerson.Name = "lblAuthorizedPerson"
        Me.lblAuthorizedPerson.Location = New System.Drawing.Point(460, 265)
        Me.lblAuthorizedPerson.Size = New System.Drawing.Size(200, 20)
        Me.lblAuthorizedPerson.Text = "Authorized Signatory"
        Me.lblAuthorizedPerson.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblAuthorizedPerson)
        '
        'lblD1
        '
        Me.lblD1.Name = "lblD1"
        Me.lblD1.Location = New System.Drawing.Point(470, 20)
        Me.lblD1.Size = New System.Drawing.Size(20, 22)
        Me.lblD1.Text = "D"
        Me.lblD1.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblD1)
        '
        'lblD2
        '
        Me.lblD2.Name = "lblD2"
        Me.lblD2.Location = New System.Drawing.Point(490, 20)
        Me.lblD2.Size = New System.Drawing.Size(20, 22)
        Me.lblD2.Text = "D"
        Me.lblD2.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblD2)
        '
        'lblSeparator1
        '
        Me.lblSeparator1.Name = "lblSeparator1"
        Me.lblSeparator1.Location = New System.Drawing.Point(510, 20)
        Me.lblSeparator1.Size = New System.Drawing.Size(10, 22)
        Me.lblSeparator1.Text = "/"
        Me.lblSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblSeparator1)
        '
        'lblM1
        '
        Me.lblM1.Name = "lblM1"
        Me.lblM1.Location = New System.Drawing.Point(520, 20)
        Me.lblM1.Size = New System.Drawing.Size(20, 22)
        Me.lblM1.Text = "M"
        Me.lblM1.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblM1)
        '
        'lblM2
        '
        Me.lblM2.Name = "lblM2"
        Me.lblM2.Location = New System.Drawing.Point(540, 20)
        Me.lblM2.Size = New System.Drawing.Size(20, 22)
        Me.lblM2.Text = "M"
        Me.lblM2.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblM2)
        '
        'lblSeparator2
        '
        Me.lblSeparator2.Name = "lblSeparator2"
        Me.lblSeparator2.Location = New System.Drawing.Point(560, 20)
        Me.lblSeparator2.Size = New System.Drawing.Size(10, 22)
        Me.lblSeparator2.Text = "/"
        Me.lblSeparator2.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblSeparator2)
        '
        'lblY1
        '
        Me.lblY1.Name = "lblY1"
        Me.lblY1.Location = New System.Drawing.Point(570, 20)
        Me.lblY1.Size = New System.Drawing.Size(20, 22)
        Me.lblY1.Text = "Y"
        Me.lblY1.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblY1)
        '
        'lblY2
        '
        Me.lblY2.Name = "lblY2"
        Me.lblY2.Location = New System.Drawing.Point(590, 20)
        Me.lblY2.Size = New System.Drawing.Size(20, 22)
        Me.lblY2.Text = "Y"
        Me.lblY2.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblY2)
        '
        'lblY3
        '
        Me.lblY3.Name = "lblY3"
        Me.lblY3.Location = New System.Drawing.Point(610, 20)
        Me.lblY3.Size = New System.Drawing.Size(20, 22)
        Me.lblY3.Text = "Y"
        Me.lblY3.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblY3)
        '
        'lblY4
        '
        Me.lblY4.Name = "lblY4"
        Me.lblY4.Location = New System.Drawing.Point(630, 20)
        Me.lblY4.Size = New System.Drawing.Size(20, 22)
        Me.lblY4.Text = "Y"
        Me.lblY4.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblY4)
        '
        'lblM3
        '
        Me.lblM3.Name = "lblM3"
        Me.lblM3.Location = New System.Drawing.Point(650, 20)
        Me.lblM3.Size = New System.Drawing.Size(40, 22)
        Me.lblM3.Text = "MMM"
        Me.lblM3.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.lblM3)
        '
        'CS
        '
        Me.CS.Name = "CS"
        Me.CS.Location = New System.Drawing.Point(5, 290)
        Me.CS.Size = New System.Drawing.Size(10, 10)
        Me.CS.Text = ""
        Me.CS.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.CS)
        '
        'fm
        '
        Me.fm.Name = "fm"
        Me.fm.Location = New System.Drawing.Point(20, 290)
        Me.fm.Size = New System.Drawing.Size(10, 10)
        Me.fm.Text = ""
        Me.fm.BackColor = System.Drawing.Color.Transparent
        Me.pLayout.Controls.Add(Me.fm)
        '
        'ChequePrinting_Voucher
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.pVou)
        Me.Controls.Add(Me.pVoucher)
        Me.Controls.Add(Me.pPrintingPreference)
        Me.Controls.Add(Me.pButton)
        Me.Name = "ChequePrinting_Voucher"
        Me.Size = New System.Drawing.Size(1000, 700)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents pVoucher As Telerik.WinControls.UI.RadPanel
    Friend WithEvents gvVoucher As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pVou As Telerik.WinControls.UI.RadPanel
    Friend WithEvents UCVoucherNo As ValmeRex.NumericControl
    Friend WithEvents dtpDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCChequeNo As ValmeRex.NumericControl
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblChqNo As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoDatabase As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoNew As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents ddlPayee As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPayee As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents pPrintingPreference As Telerik.WinControls.UI.RadGroupBox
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoBearer As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoCross As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chkAuthPerson As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents ddlChequeBook As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblChqBook As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkLine As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents pChequeMode As System.Windows.Forms.Panel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSavePrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSeparator2 As System.Windows.Forms.Label
    Friend WithEvents lblSeparator1 As System.Windows.Forms.Label
    Friend WithEvents lblY3 As System.Windows.Forms.Label
    Friend WithEvents lblY4 As System.Windows.Forms.Label
    Friend WithEvents lblM3 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalSignature As System.Windows.Forms.PictureBox
    Friend WithEvents btnVItem As Telerik.WinControls.UI.RadButton
End Class
End Namespace
