' Prepares a cheque-and-voucher entry screen for the account chosen through GetAccountInfo. It
' loads company, payee, cheque-book, account, alignment, voucher-setup and withdrawal-type data
' through the BL objects into DataTable fields, then binds them to the controls. The Load handler
' runs the steps in a fixed order: amount format, user role, language, payees, cheque books,
' account units, alignment, voucher grid, cheque withdrawal type, cheque layout, and last the
' proposed voucher number. BankCode and AccountID must be set before Load, because cheque books,
' account units and alignment are all fetched with them. Most helpers swallow their own
' exceptions, so a failed step can leave its controls only partly filled while the load goes on.
Imports System.Globalization
Imports System.Resources
Imports System.ComponentModel
Imports Telerik.WinControls.UI
Imports BL
Imports Modal

Namespace ValmeRex
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents CS As System.Windows.Forms.Label
    Friend WithEvents fm As System.Windows.Forms.Label
    Friend WithEvents chk_printcheque As System.Windows.Forms.CheckBox
    Friend WithEvents drpVoucher As Telerik.WinControls.UI.RadDropDownList

    ''' <summary>
    ''' Grid columns for the voucher lines. setup_voucher adds them in this order: description,
    ''' category, code, amount, three tax flags, the tax-inclusive amount, then three rate columns.
    ''' </summary>
    Private colDescription As Telerik.WinControls.UI.GridViewTextBoxColumn
    Private colACCat As Telerik.WinControls.UI.GridViewComboBoxColumn
    Private colACCode As Telerik.WinControls.UI.GridViewComboBoxColumn
    Private colAmount As Telerik.WinControls.UI.GridViewTextBoxColumn
    Private Tax1 As Telerik.WinControls.UI.GridViewCheckBoxColumn
    Private Tax2 As Telerik.WinControls.UI.GridViewCheckBoxColumn
    Private Tax3 As Telerik.WinControls.UI.GridViewCheckBoxColumn
    Private TaxRate1 As Telerik.WinControls.UI.GridViewTextBoxColumn
    Private TaxRate2 As Telerik.WinControls.UI.GridViewTextBoxColumn
    Private TaxRate3 As Telerik.WinControls.UI.GridViewTextBoxColumn
    ''' <summary>
    ''' Read-only, shown with three decimal places, and summed in the summary row.
    ''' </summary>
    Private AmountTax As GridViewDecimalColumn
    ''' <summary>
    ''' Bottom summary row that holds the two sum items below.
    ''' </summary>
    Private summaryRowItem As Telerik.WinControls.UI.GridViewSummaryRowItem
    Private summaryAmount As Telerik.WinControls.UI.GridViewSummaryItem
    Private summaryTaxAmount As Telerik.WinControls.UI.GridViewSummaryItem

    ''' <summary>
    ''' Data-access objects. Each one fills the matching DataTable field below.
    ''' </summary>
    Dim oBLAlignDetail As BL.clsAlignmentDetail
    Dim oBLPayee As BL.clsCustomer_Payee
    Dim oBLCompany As BL.clsCompany
    Dim oBLAccount As BL.clsAccount
    Dim oBLIssuedCheque As BL.clsIssuedChq_Voucher
    Dim oBLVoucher As BL.clsVoucherSetup
    Dim oBLACCat As BL.clsACCategory
    Dim oBLACCode As BL.clsACCode
    Dim oBLWithdwlType As BL.clsWithdrawalType
    Dim oBLChqBook As BL.clsChequeBook

    Dim oVouDetail As Modal.clsVoucherDetial
    Dim oWithdwlType As Modal.clsWithdrawalType

    ''' <summary>
    ''' Each table is cleared and then replaced by a fresh result, so each field must already hold a
    ''' DataTable when Load runs. Calling Clear on Nothing raises NullReferenceException.
    ''' </summary>
    Dim dtAlignmentDetail As DataTable
    Dim dtPayee As DataTable
    Dim dtVoucher As DataTable
    Dim dtCompany As DataTable
    Dim dtAccount As DataTable
    Dim dtIssuedCheque As DataTable
    Dim dtVoucherSetup As DataTable
    Dim dtACCat, dtACCode As DataTable
    Dim dtWithdwlType As DataTable
    Dim dtChqBook As DataTable
    Dim dtSelectByBookID As DataTable

    ''' <summary>
    ''' Set by GetAccountInfo and read during Load to fetch alignment, cheque books and account
    ''' units.
    ''' </summary>
    Dim BankCode As String
    Dim AccountID As Integer
    ''' <summary>
    ''' Picks the recipient caption: starred when True, plain otherwise.
    ''' </summary>
    Dim StarPayee As Boolean
    Dim Amount As Double
    ''' <summary>
    ''' Currency unit names and display flag, copied from the first row of the account record.
    ''' </summary>
    Dim MainUnit As String
    Dim showBefore As Boolean
    Dim FractionUnit As String
    ''' <summary>
    ''' ID of the withdrawal type named CHEQUE, taken from the first column of its row.
    ''' </summary>
    Dim WithdwlTypeID As Integer
    Dim rowWithdwl() As DataRow

    Dim pLayoutTop As Integer
    Dim pLayoutLeft As Integer
    ''' <summary>
    ''' Set by Check_VoucherNo to the proposed voucher number.
    ''' </summary>
    Dim ReceiptNumber As Integer

    ''' <summary>
    ''' Compared in Load with 01/01/2011; when equal, the user is offered to create an alignment.
    ''' </summary>
    Dim UpdateDate As Date
    Dim date_format As String

    ''' <summary>
    ''' Gets a string from the format row and relies on implicit conversion to Integer, which needs
    ''' Option Strict Off.
    ''' </summary>
    Dim Noofdigit As Integer
    Dim dtAmountFormat As DataTable
    Dim oBLAmountFormat As BL.clsAmountFormat

    Public Sub ChequePrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            dtCompany.Clear()
            ' Only the first company row is used from here on.
            dtCompany = oBLCompany.SelectByID(CompID)

            dtAmountFormat.Clear()
            dtAmountFormat = oBLAmountFormat.SelectAllFormat()

            Dim rowDigit() As DataRow
            ' Picks the company's amount format. If no format row matches, or NoOfDigit is not
            ' numeric, the exception skips the rest of the load and a message is shown, because the
            ' whole routine shares one Try.
            rowDigit = dtAmountFormat.Select("FormatID=" & CInt(dtCompany.Rows(0)("AmountFormatID").ToString()) & "")
            Noofdigit = rowDigit(0)("NoOfDigit").ToString()

            ' Works out the role. The Ultimate edition uses original_user_type and falls back to
            ' Checker when it is empty; any other edition is always Checker. Only Maker disables
            ' Save & Print, so a blank original role still leaves the button enabled.
            If SoftwareType = "Ultimate" Then
                user_type = original_user_type
                If user_type = "" Then
                    user_type = "Checker"
                End If
            Else
                user_type = "Checker"
            End If

            If user_type = "Maker" Then
                btnSavePrint.Enabled = False
            Else
                btnSavePrint.Enabled = True
            End If

            If SoftwareType = "Ultimate" Then
                lblDigitalSignature.Visible = True
            Else
                lblDigitalSignature.Visible = True
            End If


            lblM3.Visible = False
            lblY3.Visible = False
            lblY4.Visible = False
            date_format = ""

            Dim old_update_date As Date
            ' 01/01/2011 parses to the same date under both day-first and month-first cultures.
            old_update_date = CDate("01/01/2011")

            pLayoutTop = 0
            pLayoutLeft = 0

            ' Resources are applied before data binding, so the payee prompt and recipient caption
            ' set later are not overwritten.
            ChangeLanguage(App_Language)

            ' Order matters: Add_ChqBook and get_accountinfo read AccountID, and the alignment
            ' lookup reads BankCode.
            add_payee()
            Add_ChqBook()
            get_accountinfo()
            dtAlignmentDetail.Clear()
            dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(BankCode)

            setup_voucher()
            oVouDetail.FormatTable()
            create_Temp()

            dtWithdwlType.Clear()
            dtWithdwlType = oBLWithdwlType.SelectAll()

            ' DataTable.Select compares strings case-insensitively by default, so a row inserted
            ' as "Cheque" matches 'CHEQUE'. When the row is missing it is inserted once.
            rowWithdwl = dtWithdwlType.Select("WithdrawalName='CHEQUE'")
            If rowWithdwl.Length = 0 Then
                oWithdwlType.WithdrawTypeName = "Cheque"
                oBLWithdwlType.DBInsert(oWithdwlType)
            End If

            ' Reloaded so a row inserted just above is found and its ID read. If the row is still
            ' absent, indexing row 0 throws and the rest of Load is skipped.
            dtWithdwlType.Clear()
            dtWithdwlType = oBLWithdwlType.SelectAll()

            rowWithdwl = dtWithdwlType.Select("WithdrawalName='CHEQUE'")
            WithdwlTypeID = rowWithdwl(0)(0)

            setup_cheque()

            ChequeWidth = pLayout.Width

            ' After the alignment dialog closes, alignment rows are fetched again and the cheque
            ' is rebuilt from them.
            If old_update_date = UpdateDate Then
                If MessageBox.Show("Cheque Alignment has not been created for this Cheque. You want to create alignment for this Cheque?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ChequeForm.From_Cheque_Printing(BankCode)
                    ChequeForm.ShowDialog()
                    dtAlignmentDetail.Clear()
                    dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(BankCode)
                    setup_cheque()
                End If
            End If

            dtpDate.Value = Today.Date
            add_tooltip()

            ' Hover handlers swap the toolbar image in on enter and clear it on leave.
            AddHandler btnSave.MouseMove, AddressOf Label_Over
            AddHandler btnSave.MouseLeave, AddressOf Label_Leave


            AddHandler btnSavePrint.MouseMove, AddressOf Label_Over
            AddHandler btnSavePrint.MouseLeave, AddressOf Label_Leave


            AddHandler btnClose.MouseMove, AddressOf Label_Over
            AddHandler btnClose.MouseLeave, AddressOf Label_Leave

            lblACPay.Text = "NOT NEGOTIABLE" + vbNewLine + "A/C PAYEE ONLY"
            ToolTip1.ToolTipTitle = appName
            ' Runs last so the label shows the company's highest saved voucher number.
            LastVoucherNo()

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' An empty result means the company has no voucher yet, so a plain caption is shown. Otherwise
    ''' Telerik HTML-like markup puts the last number in bold. Any error leaves the caption
    ''' unchanged.
    ''' </summary>
    Private Sub LastVoucherNo()
        Try
            If Convert.ToString(oBLIssuedCheque.SelectMaxVoucherByComp(CompID)) = "" Then
                RadLabel6.Text = "VOUCHER NO:"
            Else
                RadLabel6.Text = "<html>VOUCHER NO: <b>LAST VOU NO:" + Convert.ToString(oBLIssuedCheque.SelectMaxVoucherByComp(CompID)) + "</b>"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label_Over(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim lbl As Control
            lbl = CType(sender, Control)
            Me.Cursor = Cursors.Hand
            ' The image is loaded from disk once and reused. If the file is absent, the
            ' exception is swallowed and the button keeps its look.
            lbl.BackgroundImage = SubMain.ToolbarHoverImage()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Undoes Label_Over: default cursor, no image and a transparent background.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim lbl As Control
            lbl = CType(sender, Control)
            Me.Cursor = Cursors.Default

            lbl.BackgroundImage = Nothing
            lbl.BackColor = System.Drawing.Color.Transparent
        Catch ex As Exception

        End Try
    End Sub

    Private Sub add_tooltip()
        Try
            ToolTip1.SetToolTip(btnSave, "Save the existing cheque.")
            ToolTip1.SetToolTip(btnSavePrint, "Save the existing cheque and print the cheque")
            ToolTip1.SetToolTip(btnVItem, "Click to show Voucher Item.")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the account's cheque books, then branches on how many there are. With none,
    ''' cheque-number entry is disabled and the user may add a book. With one, get_ChqNumber is
    ''' called. With several, change_OldLocation shows the book selector.
    ''' </summary>
    Private Sub Add_ChqBook()
        Try
            Dim MaxChqBookID As Integer
            Dim strStart As Integer
            Dim strEnd As Integer

            dtChqBook.Clear()
            dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
            ddlChequeBook.DataSource = dtChqBook
            ddlChequeBook.DisplayMember = "BookName"
            ddlChequeBook.ValueMember = "CheqBookID"

            If dtChqBook.Rows.Count = 0 Then
                UCChequeNo.TextBox.Enabled = False
                If MessageBox.Show("Now your Cheque Book is completed." + vbNewLine + "Click 'YES', if you want to add new cheque book or Clike 'NO' if you want to add later.", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim frmNewChqBook As New frmAddNewChqBook
                    frmNewChqBook.getAccountID(AccountID)
                    frmNewChqBook.ShowDialog()
                    ' FlagOK tells whether a book was saved. The book with the highest number for
                    ' the account is taken as the new one, and its StartNo seeds the cheque
                    ' number.
                    If frmNewChqBook.FlagOK = True Then
                        MaxChqBookID = oBLChqBook.SelectMaxChqBookNumber(AccountID)
                        dtSelectByBookID.Clear()
                        dtSelectByBookID = oBLChqBook.SelectByChqBookID(MaxChqBookID)
                        strStart = dtSelectByBookID.Rows(0)("StartNo").ToString()
                        strEnd = dtSelectByBookID.Rows(0)("EndNo").ToString()
                        UCChequeNo.TextBox.Text = strStart

                        ' Rebinding picks up the new book. Entry stays disabled because it was
                        ' turned off above.
                        dtChqBook.Clear()
                        dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                        ddlChequeBook.DataSource = dtChqBook
                        ddlChequeBook.DisplayMember = "BookName"
                        ddlChequeBook.ValueMember = "CheqBookID"
                    End If
                End If
                Exit Sub
            ElseIf dtChqBook.Rows.Count = 1 Then
                get_ChqNumber()
            Else
                change_OldLocation()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hides the book selector and moves the cheque-number label, box and voucher-item button left
    ''' into the freed space. For example, the cheque number moves from 659 to 555 (104 pixels) and
    ''' the button from 762 to 670 (92 pixels).
    ''' </summary>
    Private Sub change_NewLocation()
        Try
            lblChqBook.Visible = False
            ddlChequeBook.Visible = False

            lblChqNo.Left = 555
            lblChqNo.Top = 4
            UCChequeNo.Left = 555
            UCChequeNo.Top = 23

            btnVItem.Left = 670
            btnVItem.Top = 18
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the book selector and puts the cheque-number controls and button back at the positions
    ''' used when several books exist.
    ''' </summary>
    Private Sub change_OldLocation()
        Try
            lblChqBook.Visible = True
            ddlChequeBook.Visible = True

            lblChqNo.Left = 659
            lblChqNo.Top = 4
            UCChequeNo.Left = 659
            UCChequeNo.Top = 23

            btnVItem.Left = 762
            btnVItem.Top = 18
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies resources for the chosen culture to the control itself ("$this"), then to each
    ''' top-level control. For Panel, RadPanel and RadGroupBox it also reaches their direct
    ''' children, one level deep. A child without a resource is skipped by its own Try, but a
    ''' failure on a top-level control ends the whole loop.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Try
            Language = lang
            Dim cul As New System.Globalization.CultureInfo(lang)
            Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType)
            resources.ApplyResources(Me, "$this", cul)
            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is Panel Or TypeOf ctl Is RadPanel Or TypeOf ctl Is RadGroupBox Then
                    For Each ctl2 As Control In ctl.Controls
                        Try
                            resources.ApplyResources(ctl2, ctl2.Name, cul)
                        Catch ex As Exception
                        End Try
                    Next
                End If
                resources.ApplyResources(ctl, ctl.Name, cul)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before the control loads, because Load reads both values straight away.
    ''' </summary>
    Public Sub GetAccountInfo(ByVal bankcode As String, ByVal acctID As Integer)
        Me.BankCode = bankcode
        AccountID = acctID
    End Sub

    Private Sub get_companyinfo()
        Try
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)
            ' Assumes the company exists. If no row is found, the error is swallowed and the label
            ' keeps its text.
            lblCompany.Text = dtCompany.Rows(0)("CompanyName")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Binds payees by Name and ID. The prompt text is set after binding so the box shows it.
    ''' </summary>
    Private Sub add_payee()
        Try
            dtPayee.Clear()
            dtPayee = oBLPayee.Payee_SelectByCompID(CompID)
            ddlPayee.DataSource = dtPayee
            ddlPayee.DisplayMember = "Name"
            ddlPayee.ValueMember = "ID"
            ddlPayee.Text = "SELECT ....."
            If StarPayee = True Then
                lblRecipient.Text = "*** Recipient ***"
            Else
                lblRecipient.Text = "Recipient"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the company's voucher details into dtVoucher, then sets the payee box and recipient
    ''' caption the same way add_payee does.
    ''' </summary>
    Private Sub add_voucher()
        Try
            dtVoucher.Clear()
            dtVoucher = oBLIssuedCheque.VoucherEdit_Detail(CompID)
            ddlPayee.DataSource = dtPayee
            ddlPayee.DisplayMember = "Name"
            ddlPayee.ValueMember = "ID"
            ddlPayee.Text = "SELECT ....."
            If StarPayee = True Then
                lblRecipient.Text = "*** Recipient ***"
            Else
                lblRecipient.Text = "Recipient"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads units and the show-before flag from the first account row. If the account is missing,
    ''' the error is swallowed and these fields keep their earlier values.
    ''' </summary>
    Private Sub get_accountinfo()
        Try
            dtAccount.Clear()
            dtAccount = oBLAccount.SelectByAcctID(AccountID)
            MainUnit = dtAccount.Rows(0)("MainUnit")
            FractionUnit = dtAccount.Rows(0)("FractionUnit")
            showBefore = dtAccount.Rows(0)("ShowBefore")
            lblCompany.Text = Company
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Binds the category and code lookups, adds the columns, and shows each tax flag column only
    ''' when its Active flag in the company's voucher setup is true, using its SaleText as the
    ''' header. Rate columns always stay hidden.
    ''' </summary>
    Private Sub setup_voucher()
        Try
            ' Category
            dtACCat.Clear()
            dtACCat = oBLACCat.SelectAll
            colACCat.DataSource = dtACCat
            colACCat.DisplayMember = "CatName"
            colACCat.ValueMember = "CatID"

            ' Account code
            dtACCode.Clear()
            dtACCode = oBLACCode.SelectAll()
            colACCode.DataSource = dtACCode
            colACCode.DisplayMember = "AcctCode"
            colACCode.ValueMember = "CodeID"

            gvVoucher.Columns.Add(colDescription)
            gvVoucher.Columns.Add(colACCat)
            gvVoucher.Columns.Add(colACCode)
            gvVoucher.Columns.Add(colAmount)
            gvVoucher.Columns.Add(Tax1)
            gvVoucher.Columns.Add(Tax2)
            gvVoucher.Columns.Add(Tax3)

            Tax1.IsVisible = False
            Tax2.IsVisible = False
            Tax3.IsVisible = False

            TaxRate1.IsVisible = False
            TaxRate2.IsVisible = False
            TaxRate3.IsVisible = False

            dtVoucherSetup.Clear()
            dtVoucherSetup = oBLVoucher.SelectAll(CompID)

            If dtVoucherSetup.Rows(0)("Active1").ToString() = True Then
                Tax1.HeaderText = dtVoucherSetup.Rows(0)("SaleText1").ToString()
                Tax1.IsVisible = True
            End If

            If dtVoucherSetup.Rows(0)("Active2").ToString() = True Then
                Tax2.HeaderText = dtVoucherSetup.Rows(0)("SaleText2").ToString()
                Tax2.IsVisible = True
            End If

            If dtVoucherSetup.Rows(0)("Active3").ToString() = True Then
                Tax3.HeaderText = dtVoucherSetup.Rows(0)("SaleText3").ToString()
                Tax3.IsVisible = True
            End If

            gvVoucher.Columns.Add(AmountTax)
            AmountTax.ReadOnly = True
            AmountTax.DecimalPlaces = 3

            gvVoucher.Columns.Add(TaxRate1)
            gvVoucher.Columns.Add(TaxRate2)
            gvVoucher.Columns.Add(TaxRate3)

            ' A summary item's Name selects the column it sums, so these names must equal the Name
            ' of the amount and tax-inclusive columns.
            summaryAmount.Name = "Amount"
            summaryAmount.Aggregate = Telerik.WinControls.UI.GridAggregateFunction.Sum
            summaryTaxAmount.Name = "Include Tax Amount"
            summaryTaxAmount.Aggregate = Telerik.WinControls.UI.GridAggregateFunction.Sum
            summaryRowItem = New Telerik.WinControls.UI.GridViewSummaryRowItem(New Telerik.WinControls.UI.GridViewSummaryItem() {summaryAmount, summaryTaxAmount})

            gvVoucher.SummaryRowsBottom.Add(summaryRowItem)

            ' The box is filled only for a positive result. A zero result, from a missing start
            ' number, company 0 or an error, leaves it as it is.
            If Check_VoucherNo(CompID) > 0 Then
                UCVoucherNo.TextBox.Text = Check_VoucherNo(CompID)
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Proposes the next voucher number. With StartVoucherNo 100: no saved cheques gives 100; a
    ''' maximum of 0 or 50 gives 100; a maximum of 120 gives 121. The box is disabled so the number
    ''' can't be edited. With company 0 or StartVoucherNo 0, the result is 0.
    ''' </summary>
    Private Function Check_VoucherNo(ByVal compid As Integer) As Integer
        Dim nextVoucherNo As Integer
        Dim row() As DataRow

        Try
            dtCompany.Clear()
            dtIssuedCheque.Clear()
            dtCompany = oBLCompany.SelectByID(compid)
            If Not compid = 0 Then
                If CInt(dtCompany.Rows(0)("StartVoucherNo")) > 0 Then
                    dtIssuedCheque.Clear()
                    dtIssuedCheque = oBLIssuedCheque.SelectAll
                    ' Filters every issued cheque in memory to this company, only to decide
                    ' whether any exist.
                    row = dtIssuedCheque.Select("CompID=" & compid & "")

                    If row.Length > 0 Then
                        nextVoucherNo = oBLIssuedCheque.SelectMaxVoucherByComp(compid)
                        If nextVoucherNo = 0 Then
                            nextVoucherNo = dtCompany.Rows(0)("StartVoucherNo")
                        Else
                            If nextVoucherNo < CInt(dtCompany.Rows(0)("StartVoucherNo")) Then
                                nextVoucherNo = dtCompany.Rows(0)("StartVoucherNo")
                            Else
                                nextVoucherNo = nextVoucherNo + 1
                            End If
                        End If
                        UCVoucherNo.TextBox.Enabled = False

                    Else
                        nextVoucherNo = dtCompany.Rows(0)("StartVoucherNo")
                        UCVoucherNo.TextBox.Enabled = False

                    End If
                    If CInt(dtCompany.Rows(0)("StartVoucherNo")) = 0 Then
                        ReceiptNumber = oBLIssuedCheque.GetReceiptNoByCompYear(Now.Year, compid)
                    Else
                        ReceiptNumber = nextVoucherNo
                    End If
                End If

            End If
            ' If an exception is caught, the function ends without Return and yields the Integer
            ' default of 0.
            Return nextVoucherNo
        Catch ex As Exception
        End Try
    End Function

End Class
End Namespace
