Imports Telerik.WinControls.UI

Namespace ValmeRex
''' <summary>
''' Add Withdrawal Details tab of the main window (opened only while payment vouchers are active): a
''' withdrawal without a cheque, written as a payment voucher of the company (IssuedChq_Voucher with
''' cheque number 0, its lines in VoucherDetail), numbered as the cheque-with-voucher screen numbers
''' its vouchers.
''' </summary>
Public Class frmWithdrawalDetail
    ''' <summary>
    ''' Business-layer objects used for the lookups and the save; each is created once per form and
    ''' reused on every save.
    ''' </summary>
    Dim oBLAccount As New BL.clsAccount
    Dim oBLPayee As New BL.clsCustomer_Payee
    Dim oBLWithdwlType As New BL.clsWithdrawalType
    Dim oBLVoucherSetup As New BL.clsVoucherSetup
    Dim oBLCompany As New BL.clsCompany
    Dim oBLACCat As New BL.clsACCategory
    Dim oBLACCode As New BL.clsACCode
    Dim oBLIssuedVoucher As New BL.clsIssuedChq_Voucher
    ''' <summary>
    ''' The voucher header and its detail holder live as long as the form, so every save overwrites
    ''' each header field it sets before inserting.
    ''' </summary>
    Dim objIssuedVoucher As New Modal.clsIssuedChq_Vou
    Dim objVoucherDetail As New Modal.clsVoucherDetial
    ''' <summary>
    ''' Filled once in Load and bound to ddlAccount: the display text joins bank code and account
    ''' number, and the value is the AccountID.
    ''' </summary>
    Dim dtTempAcct As New DataTable
    ''' <summary>
    ''' Filled by Setup_SalesTax. Tax reads the rates from its first row, so Setup_SalesTax must run
    ''' before any tax is worked out.
    ''' </summary>
    Dim dtVoucherSetup As New DataTable
    ''' <summary>
    ''' Load adds these columns to gvVoucher in this order, which fixes the cell indexes used
    ''' elsewhere: 0 Description, 1 A/C Cat, 2 A/C Code, 3 Amount, 4 to 6 the three taxes.
    ''' </summary>
    Dim colDescription As New GridViewTextBoxColumn("Description")
    Dim colACCat As New GridViewComboBoxColumn("A/C Cat")
    Dim colACCode As New GridViewComboBoxColumn("A/C Code")
    Dim colAmount As New GridViewTextBoxColumn("Amount")
    Dim colTax1 As New GridViewCheckBoxColumn("Tax1")
    Dim colTax2 As New GridViewCheckBoxColumn("Tax2")
    Dim colTax3 As New GridViewCheckBoxColumn("Tax3")

    Private Sub frmWithdrawalDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dtAccount As DataTable
            ' A company ID of 0 is the super user, who sees every active account.
            If SubMain.CompID = 0 Then
                dtAccount = oBLAccount.SelectActive
            Else
                dtAccount = oBLAccount.SelectByCompID(SubMain.CompID)
            End If
            dtTempAcct.Columns.Add("AccountNumber")
            dtTempAcct.Columns.Add("AccountID", GetType(Integer))
            For Each r As DataRow In dtAccount.Rows
                ' A bank code 12 and account 3456 show as "12-3456". The table has only these two
                ' columns, so ddlAccount.SelectedValue is the AccountID.
                dtTempAcct.Rows.Add(r("BankCode") & "-" & r("AccountNumber").ToString, r("AccountID"))
            Next
            ddlAccount.DisplayMember = "AccountNumber" : ddlAccount.ValueMember = "AccountID" : ddlAccount.DataSource = dtTempAcct
            ddlPayee.DisplayMember = "Name" : ddlPayee.ValueMember = "ID" : ddlPayee.DataSource = oBLPayee.Payee_SelectByCompID(SubMain.CompID)
            ddlWithdrawalType.DisplayMember = "WithdrawalName" : ddlWithdrawalType.ValueMember = "WithdrawalTypeID" : ddlWithdrawalType.DataSource = oBLWithdwlType.SelectAll
            ' No payee or withdrawal type is preselected, so the checks in btnSave refuse a
            ' voucher until the user picks one.
            ddlPayee.SelectedIndex = -1 : ddlWithdrawalType.SelectedIndex = -1
            dtpDate.Value = Today.Date

            colDescription.Width = 250 : colACCat.Width = 120 : colACCode.Width = 120 : colAmount.Width = 100
            ' The category and code lists hold every category and code, not only the company's.
            ' The cells store CatID and CodeID as their values.
            colACCat.DataSource = oBLACCat.SelectAll() : colACCat.DisplayMember = "CatName" : colACCat.ValueMember = "CatID"
            colACCode.DataSource = oBLACCode.SelectAll() : colACCode.DisplayMember = "AcctCode" : colACCode.ValueMember = "CodeID"
            gvVoucher.Columns.Add(colDescription)
            gvVoucher.Columns.Add(colACCat)
            gvVoucher.Columns.Add(colACCode)
            gvVoucher.Columns.Add(colAmount)
            gvVoucher.Columns.Add(colTax1)
            gvVoucher.Columns.Add(colTax2)
            gvVoucher.Columns.Add(colTax3)
            gvVoucher.MasterTemplate.AllowAddNewRow = True
            ' Must come after the columns exist and before any edit, since it sets their
            ' visibility and loads the rates that Tax uses.
            Setup_SalesTax()
            ' Only a preview: btnSave works the number out again when it saves.
            txtVoucherNo.Text = Next_VoucherNo().ToString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each active sales tax of the voucher setup gets its column under its text.
    ''' </summary>
    Private Sub Setup_SalesTax()
        ' All three are hidden first. With no setup row for the company, no tax column shows, so
        ' Tax returns 0 without reading the empty table.
        colTax1.IsVisible = False : colTax2.IsVisible = False : colTax3.IsVisible = False
        dtVoucherSetup = oBLVoucherSetup.SelectAll(SubMain.CompID)
        If dtVoucherSetup.Rows.Count = 0 Then Exit Sub
        With dtVoucherSetup.Rows(0)
            If CBool(.Item("Active1")) Then colTax1.HeaderText = .Item("SaleText1").ToString : colTax1.IsVisible = True
            If CBool(.Item("Active2")) Then colTax2.HeaderText = .Item("SaleText2").ToString : colTax2.IsVisible = True
            If CBool(.Item("Active3")) Then colTax3.HeaderText = .Item("SaleText3").ToString : colTax3.IsVisible = True
        End With
    End Sub

    ''' <summary>
    ''' The company's next voucher number: one past its highest, but never below its StartVoucherNo.
    ''' </summary>
    Private Function Next_VoucherNo() As Integer
        ' Example: a highest voucher of 41 and a start of 100 give 100, and a highest of 120 gives
        ' 121. Only the first company row is read, so a company with no row makes Rows(0) throw.
        Dim iStart As Integer = CInt(oBLCompany.SelectByID(SubMain.CompID).Rows(0)("StartVoucherNo"))
        Return Math.Max(oBLIssuedVoucher.SelectMaxVoucherByComp(SubMain.CompID) + 1, iStart)
    End Function

    ''' <summary>
    ''' The tax of a line for tax slot n (1 to 3) when its column is shown and ticked.
    ''' </summary>
    Private Function Tax(ByVal row As GridViewRowInfo, ByVal n As Integer, ByVal col As GridViewCheckBoxColumn) As Double
        ' Cell 3+n is the tick box of slot n (cells 4 to 6). A hidden column, or a box that is
        ' unset or unticked, gives no tax.
        If Not col.IsVisible OrElse row.Cells(3 + n).Value Is Nothing OrElse Not CBool(row.Cells(3 + n).Value) Then Return 0
        ' Rounded to cents per line: an amount of 150 at a rate of 12.5 gives 18.75. The amount
        ' cell must be numeric, and both callers check that first.
        Return Math.Round(CDbl(row.Cells(3).Value) * CDbl(dtVoucherSetup.Rows(0)("Rate" & n)) / 100, 2)
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The checks run in this order, and each one stops the save with a message before
            ' anything is written.
            If ddlAccount.SelectedValue Is Nothing Then
                MessageBox.Show("Please select a bank account.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If ddlPayee.SelectedValue Is Nothing Then
                MessageBox.Show("Please select a payee.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If ddlWithdrawalType.SelectedValue Is Nothing Then
                MessageBox.Show("Please select a withdrawal type.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If gvVoucher.Rows.Count = 0 Then
                MessageBox.Show("There is no data for Payment Voucher.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The number is taken again at save time instead of from txtVoucherNo. If another
            ' voucher was added meanwhile, the saved and reported number can differ from the one
            ' shown.
            Dim VoucherNo As Integer = Next_VoucherNo()
            Dim dt As New DataTable
            ' The columns are untyped, and their order matches the values each row adds below.
            ' This table becomes the VoucherDetail lines of the voucher.
            For Each c As String In {"VoucherNo", "Description", "AcctCode", "Amount", "Tax1", "Tax2", "Tax3"}
                dt.Columns.Add(c)
            Next
            Dim Amount As Double = 0, TotalTax As Double = 0
            For Each row As GridViewRowInfo In gvVoucher.Rows
                ' A row without a numeric amount aborts the whole save, even when earlier rows are
                ' already in the table.
                If Not IsNumeric(row.Cells(3).Value) Then
                    MessageBox.Show("Amout cannot be empty.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim t1 = Tax(row, 1, colTax1), t2 = Tax(row, 2, colTax2), t3 = Tax(row, 3, colTax3)
                ' A blank description is saved as "". AcctCode takes the CodeID from the A/C Code
                ' cell, or 0 when none is chosen. The A/C Cat cell is not saved.
                dt.Rows.Add(VoucherNo, If(row.Cells(0).Value, "").ToString, If(IsNumeric(row.Cells(2).Value), row.Cells(2).Value, 0), CDbl(row.Cells(3).Value), t1, t2, t3)
                ' Amount sums the line amounts without tax and TotalTax sums the taxes, and the
                ' header keeps the two apart. The on-screen total adds both together.
                Amount += CDbl(row.Cells(3).Value)
                TotalTax += t1 + t2 + t3
            Next

            objIssuedVoucher.AccountID = CInt(ddlAccount.SelectedValue)
            objIssuedVoucher.PayeeID = CInt(ddlPayee.SelectedValue)
            objIssuedVoucher.WithdrawalTypeID = CInt(ddlWithdrawalType.SelectedValue)
            ' Cheque number 0 marks a withdrawal with no cheque. The issue, cheque and
            ' reconciliation dates are all the chosen date.
            objIssuedVoucher.ChequeNumber = 0
            objIssuedVoucher.IssuedDate = dtpDate.Value.Date
            objIssuedVoucher.ChequeDate = dtpDate.Value.Date
            objIssuedVoucher.Amount = Amount
            objIssuedVoucher.TotalTax = TotalTax
            objIssuedVoucher.Description = ""
            objIssuedVoucher.IssuedBy = SubMain.LoginName
            objIssuedVoucher.UpdatedBy = SubMain.LoginName
            objIssuedVoucher.VoucherNo = VoucherNo
            objIssuedVoucher.CompID = SubMain.CompID
            objIssuedVoucher.Status = "Normal"
            objIssuedVoucher.ChequeStatus = ""
            objIssuedVoucher.ReconStatus = "NOT CLEAR"
            objIssuedVoucher.ReconDate = dtpDate.Value.Date
            objIssuedVoucher.ReceiptYear = dtpDate.Value.Year
            ' Receipt numbers run per year from the company's start number, as on the cheque-with-
            ' voucher screen.
            Dim ReceiptNo As Integer = oBLIssuedVoucher.GetReceiptNoByCompYear(dtpDate.Value.Year, SubMain.CompID)
            ' Example: with no receipt yet in that year and a start number of 500, the receipt is
            ' 500; after receipt 512 it is 513. A returned 0 is read as none yet.
            objIssuedVoucher.ReceiptNo = If(ReceiptNo = 0, CInt(oBLCompany.SelectByID(SubMain.CompID).Rows(0)("StartVoucherNo")), ReceiptNo + 1)
            objVoucherDetail.VoucherDetail = dt
            ' Header and lines are handed over together in one call.
            oBLIssuedVoucher.DBInsert_Voucher(objIssuedVoucher, objVoucherDetail)
            MessageBox.Show("Payment Voucher No. " & VoucherNo & " has been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After a save, the grid and the total are cleared and the next number is shown. The
            ' account, payee, type and date stay chosen for the next voucher.
            gvVoucher.Rows.Clear()
            txtTotalAmount.Text = ""
            txtVoucherNo.Text = Next_VoucherNo().ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub gvVoucher_CellEndEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucher.CellEndEdit
        Try
            Dim Total As Double = 0
            For Each row As GridViewRowInfo In gvVoucher.Rows
                ' Each row adds its amount plus its ticked taxes, and rows without a numeric
                ' amount are skipped. This runs only when a cell edit ends, so the total follows
                ' each finished edit.
                If IsNumeric(row.Cells(3).Value) Then Total += CDbl(row.Cells(3).Value) + Tax(row, 1, colTax1) + Tax(row, 2, colTax2) + Tax(row, 3, colTax3)
            Next
            ' Two decimals: 1234.5 shows as 1234.50.
            txtTotalAmount.Text = Total.ToString("##0.00")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes the tab by taking this form out of the main window's SplitPanel2.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
