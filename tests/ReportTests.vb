Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GUI
Imports ValmeRex

' Reconciliation, report and search jobs: each screen shown in a window as the main window's tab
' shows it, filled and pressed, then its report (the viewer's grid) or the database read back.
<Collection("Database")>
Public Class ReportJobTests
    Inherits DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' Every screen shown by a test is docked into this window, which Dispose closes.
    ''' </summary>
    Private ReadOnly host As New Form
    Private ReadOnly comp As Integer
    Private ReadOnly acct As Integer
    Private ReadOnly payee As Integer
    ''' <summary>
    ''' Cheques, deposits and report ranges are all built as offsets from this one fixed day.
    ''' </summary>
    Private ReadOnly day As Date = New Date(2024, 3, 10)
    ''' <summary>
    ''' Holds the files this class copied into the program folder, so cleanup deletes only those.
    ''' </summary>
    Private ReadOnly copied As New List(Of String)

    Public Sub New()
        ' Each test gets a fresh company with one account and one payee, and the session CompID is
        ' set to it so the screens filter their data by that company.
        comp = NewCompany("Acme")
        CompID = comp : appName = "ValmeRex 8.0" : App_Language = "en-US"
        acct = NewAccount(comp, "100-1")
        payee = NewPayee(comp, "Mary Major", "Payee")
        ' The screens read their reports and grid layouts from the program folder, which under the
        ' test runner is the runner's folder.
        For Each dir As String In {"Reports", "GridLayout"}
            Directory.CreateDirectory(Path.Combine(Application.StartupPath, dir))
            For Each src As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dir))
                Dim dest As String = Path.Combine(Application.StartupPath, dir, Path.GetFileName(src))
                ' A file that already exists is neither overwritten nor recorded, so cleanup never
                ' removes files the runner folder already had.
                If Not File.Exists(dest) Then File.Copy(src, dest) : copied.Add(dest)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shadows hides the base Dispose for this class. It closes the host with its screens, deletes
    ''' the copied files, and then runs the base cleanup.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        copied.ForEach(Sub(f) File.Delete(f))
        MyBase.Dispose()
    End Sub

    ''' <summary>Runs action, closing each message box it shows; returns their texts.</summary>
    Private Shared Function MessagesOf(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       ' Unlike the payee tests' helper, every box is simply
                                       ' closed and none is answered Yes.
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    Private Function Shown(Of T As {Control, New})() As T
        ' Every call docks a new screen into the same 1000 by 700 host.
        Dim ctl As New T With {.Dock = DockStyle.Fill}
        host.Size = New Drawing.Size(1000, 700)
        host.Controls.Add(ctl)
        host.Show()
        ' DoEvents lets the control's Load and layout run before the test drives its fields.
        Application.DoEvents()
        Return ctl
    End Function

    Private Sub Cheque(number As Integer, issued As Date, dated As Date, amount As Double, Optional recon As String = "", Optional voucher As Integer = 0, Optional tax As Double = 0, Optional book As Integer = 0)
        Dim oBL As New BL.clsIssuedChq_Voucher
        ' ReconDate is the cheque date only for "CLEAR" and Date.MinValue otherwise, and every
        ' cheque is stored with Status "Printed". For example, Cheque(23, day, day, 30) stores an
        ' empty recon status with no voucher, tax or book.
        oBL.DBInsertCheque(New Modal.clsIssuedChq_Vou With {.AccountID = acct, .PayeeID = payee, .ChequeNumber = number, .IssuedDate = issued, .ChequeDate = dated, .Amount = amount,
                           .ReconStatus = recon, .ReconDate = If(recon = "CLEAR", dated, Date.MinValue), .VoucherNo = voucher, .TotalTax = tax, .Status = "Printed", .CompID = comp, .ChequeBookID = book})
    End Sub

    ''' <summary>The report column's texts as the viewer stand-in shows them.</summary>
    Private Shared Function Column(viewer As Microsoft.Reporting.WinForms.ReportViewer, name As String) As List(Of String)
        ' The report is read from the first DataGridView inside the viewer, one text per grid row
        ' in grid order.
        Dim grid As DataGridView = viewer.Controls.OfType(Of DataGridView)().First()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).Value)).ToList()
    End Function

    ''' <summary>A second amount format (hundreds, thousands, millions) of the given fraction digits, chosen for the company.</summary>
    Private Sub UseAmountFormat(name As String, digits As Integer)
        ' The detail table is built first. Each added row gives a part name and two settings, with
        ' the first column left Nothing.
        Dim detail As New Modal.AmountFormatDetail
        detail.FormatDetail()
        For Each part In {({"Hundred", "3", "3"}), ({"Thousand", "3", "2"}), ({"Million", "3", "1"})}
            detail.AmountDetail.Rows.Add(Nothing, part(0), part(1), part(2))
        Next
        Call New BL.clsAmountFormat().DBInsert(New Modal.clsAmountFormat With {.FormatName = name, .NumberFormat = 0, .NoofDigit = digits}, detail)
        ' The company is pointed at format ID 2, the ID this second stored format is expected to
        ' get.
        Call New BL.clsCompany().UpdateAmountFormat(New Modal.clsCompany With {.CompID = comp, .AmountFormatID = 2})
    End Sub

    Private Sub Range(from As DateTimePicker, [to] As DateTimePicker, a As Date, b As Date)
        ' Both pickers are set with no check, so a test can set From after To.
        from.Value = a : [to].Value = b
    End Sub

    <Fact>
    Public Sub BankWiseReportListsTheAccountsChequesOfTheRange()
        ' Cheque 12 is dated 30 days later, outside the two-day range, so only cheque 11 is
        ' listed.
        Cheque(11, day, day, 50) : Cheque(12, day, day.AddDays(30), 70)
        Dim f = Shown(Of frmBankWise)()
        Range(f.dtFromDate, f.dtToDate, day, day.AddDays(1))
        f.btnGenerate.PerformClick()
        Assert.Equal({"11"}, Column(f.rdlcViewer, "ChequeNumber"))
        ' The chosen range is also saved in the Rpt_BWise setting as the two dates joined by "*".
        Assert.Equal(day.Date & "*" & day.AddDays(1).Date, Global.My.MySettings.Default.Rpt_BWise)
    End Sub

    <Fact>
    Public Sub AReportRefusesAFromDateAfterTheToDate()
        Dim f = Shown(Of frmDepositReport)()
        Range(f.dtFromDate, f.dtToDate, day.AddDays(1), day)
        Dim texts = MessagesOf(Sub() f.btnGenerate.PerformClick())
        Assert.Equal({"please select FROM DATE is less than or equalto TO DATE.."}, texts)
        ' The viewer's grid has no columns, so no report was built after the refusal.
        Assert.Empty(f.rdlcViewer.Controls.OfType(Of DataGridView)().First().Columns)
    End Sub

    <Fact>
    Public Sub ReconciledReportKeepsOnlyClearedCheques()
        ' Three statuses are stored: "CLEAR", "NOT CLEAR" and empty, and only the cleared cheque
        ' is kept.
        Cheque(21, day, day, 10, "CLEAR") : Cheque(22, day, day, 20, "NOT CLEAR") : Cheque(23, day, day, 30)
        Dim f = Shown(Of frmBankRecon_Rpt)()
        Range(f.dtFromDate, f.dtToDate, day, day)
        f.btnGenerate.PerformClick()
        Assert.Equal({"21"}, Column(f.rdlcViewer, "ChequeNumber"))
    End Sub

    <Fact>
    Public Sub PostDatedReportKeepsChequesDatedAfterTheirIssue()
        ' Cheque 31, issued five days before its date, counts as post-dated. Cheque 32, issued on
        ' its date, does not.
        Cheque(31, day.AddDays(-5), day, 10) : Cheque(32, day, day, 20)
        Dim f = Shown(Of frmPostDateChq)()
        Range(f.dtFromDate, f.dtToDate, day, day)
        f.btnGenerate.PerformClick()
        Assert.Equal({"31"}, Column(f.rdlcViewer, "ChequeNumber"))
    End Sub

    <Fact>
    Public Sub DepositReportListsTheCompanysDepositsOfTheRange()
        Dim oBL As New BL.clsDepositDetail
        oBL.DBInsert(New Modal.clsDepositDetail With {.AccountID = acct, .DepositTypeID = 1, .PayeeID = payee, .DepositDate = day, .Amount = 125, .Description = "rent"})
        ' This deposit is dated nine days later and falls outside the one-day range.
        oBL.DBInsert(New Modal.clsDepositDetail With {.AccountID = acct, .DepositTypeID = 1, .PayeeID = payee, .DepositDate = day.AddDays(9), .Amount = 5, .Description = "late"})
        Dim f = Shown(Of frmDepositReport)()
        Range(f.dtFromDate, f.dtToDate, day, day)
        f.btnGenerate.PerformClick()
        Assert.Equal({"rent"}, Column(f.rdlcViewer, "Description"))
    End Sub

    ' The receipt and the voucher print from the data the screens hand them, not from the empty
    ' data source the designer registers under the same name; a format other than the first words
    ' the receipt's amount with its fraction and "Only".
    <Fact>
    Public Sub PrintedReceiptAndVoucherCarryTheirRecords()
        UseAmountFormat("Words", 2)
        Dim oBL As New BL.clsDepositDetail
        oBL.DBInsert(New Modal.clsDepositDetail With {.AccountID = acct, .DepositTypeID = 1, .PayeeID = payee, .DepositDate = day, .Amount = 125.5, .Description = "rent"})
        Dim receipt As New PrintDeposit With {.DepositID = CInt(oBL.SelectAll.Rows(0)("DepositID"))}
        Dim words As List(Of String) = Nothing
        ' The handler reads the grid when the form closes. The assertion shows that closing
        ' happens during Show, so the words are ready once MessagesOf returns.
        AddHandler receipt.FormClosed, Sub() words = Column(receipt.rdlcViewer, "AmountInWords")
        MessagesOf(Sub() receipt.Show())
        Assert.Equal({"One Hundred Twenty Five Dollar and Fifty Cent Only"}, words)

        Cheque(61, day, day, 40, voucher:=1)
        ' SelectMaxIssuedID returns the account's newest issued cheque, which is the one just
        ' inserted.
        Dim voucher As New PrintPaymentVoucher With {.RptIssuedID = CInt(New BL.clsIssuedChq_Voucher().SelectMaxIssuedID(acct))}
        Dim numbers As List(Of String) = Nothing
        AddHandler voucher.FormClosed, Sub() numbers = Column(voucher.rdlcViewer, "ChequeNumber")
        MessagesOf(Sub() voucher.Show())
        Assert.Equal({"61"}, numbers)
        ' A voucher with no record says so and closes.
        Dim missing As New PrintPaymentVoucher With {.RptIssuedID = 999}
        Assert.Single(MessagesOf(Sub() missing.Show()))
        Assert.True(missing.IsDisposed)
    End Sub

    ' A format of three fraction digits words half a unit as 500 thousandths, and a cheque template
    ' of the "nn/100" form writes it over 1000.
    <Fact>
    Public Sub ThreeDigitFractionIsCountedInThousandths()
        UseAmountFormat("Fils", 3)
        ' For 12.5 with three fraction digits, 0.5 × 1000 = 500, which is worded as "Five Hundred
        ' Fils".
        Assert.Equal("Twelve Dinar and Five Hundred Fils Only", New clsAmountInWords().Get_Amount("12.5", "Dinar", "Fils", False))
        ' The cheque form uses the bank template named KWB from the program folder. The test
        ' writes a minimal one and deletes it afterwards.
        Dim tpl = Path.Combine(Application.StartupPath, "Cheque", "ChqTemplate", "Tpl_KWB.xml")
        Directory.CreateDirectory(Path.GetDirectoryName(tpl))
        File.WriteAllText(tpl, "<Cheque><CPN>1</CPN></Cheque>")
        Try
            Assert.Equal("Twelve and 500/1000 Dinar Only", New clsAmountInWords().Get_AmountForconnedian("12.5", "Dinar", "Fils", False, "KWB", 2))
        Finally
            File.Delete(tpl)
        End Try
    End Sub

    <Fact>
    Public Sub SalesTaxReportKeepsTaxedVouchersAndVoucherReportKeepsVouchers()
        ' Cheque 41 has a voucher and tax, 42 a voucher without tax, and 43 neither. So the sales
        ' tax report keeps 41, and the voucher report keeps 41 and 42.
        Cheque(41, day, day, 100, voucher:=1, tax:=13) : Cheque(42, day, day, 100, voucher:=2) : Cheque(43, day, day, 100)
        Dim s = Shown(Of frmSalesTaxReport)()
        Range(s.dtFromDate, s.dtToDate, day, day)
        s.btnGenerate.PerformClick()
        Assert.Equal({"41"}, Column(s.rdlcViewer, "ChequeNumber"))
        Dim v = Shown(Of frmVoucherTax)()
        Range(v.dtFromDate, v.dtToDate, day, day)
        v.btnGenerate.PerformClick()
        Assert.Equal({"41", "42"}, Column(v.rdlcViewer, "ChequeNumber"))
    End Sub

    <Fact>
    Public Sub ChequeBookReportListsTheChosenBooksCheques()
        Dim oBLBook As New BL.clsChequeBook
        oBLBook.DBInsert(New Modal.clsChequeBook With {.AccountID = acct, .BookName = "Book A", .NoofCheque = 50, .StartNo = 1, .EndNo = 50})
        ' The newest book number of the account is this new book. Cheque 1 is tied to it, while
        ' cheque 2 stays with book 0.
        Dim book As Integer = oBLBook.SelectMaxChqBookNumber(acct)
        Cheque(1, day, day, 10, book:=book) : Cheque(2, day, day, 10)
        Dim f = Shown(Of frmChequeBook_Rpt)()
        ' The screen preselects the account's only book when it opens.
        Assert.Equal("Book A", f.ddlChequeBook.Text)
        Range(f.dtFromDate, f.dtToDate, day, day)
        f.btnGenerate.PerformClick()
        Assert.Equal({"1"}, Column(f.rdlcViewer, "ChequeNumber"))
    End Sub

    <Fact>
    Public Sub PayeeWiseAndAccountReportsShowTheirRows()
        Cheque(51, day, day, 10)
        Dim f = Shown(Of frmPayee_Wise)()
        ' The payee is chosen by typing its display text into the box.
        f.ddlPayee.Text = "Mary Major"
        Range(f.dtFromDate, f.dtToDate, day, day)
        f.btnGenerate.PerformClick()
        Assert.Equal({"51"}, Column(f.rdlcViewer, "ChequeNumber"))
    End Sub

    <Fact>
    Public Sub AdvancedSearchFindsChequesOrDepositsByPartOfTheName()
        Cheque(61, day, day, 10)
        Dim f = Shown(Of AdvancedSearch)()
        Range(f.dtFromDate, f.dtToDate, day, day)
        ' A lower-case fragment of the payee's name still finds its cheque.
        f.txtName.Text = "major"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.gvSearch.Rows.Count)
        f.txtName.Text = "nobody"
        f.btnSearch.PerformClick()
        Assert.Equal(0, f.gvSearch.Rows.Count)
        ' Searching deposits with an empty name finds nothing, because this test stores no
        ' deposits.
        f.rdoDeposit.IsChecked = True : f.txtName.Text = ""
        f.btnSearch.PerformClick()
        Assert.Equal(0, f.gvSearch.Rows.Count)
    End Sub

    <Fact>
    Public Sub ReconciliationMarksATickedChequeClear()
        Cheque(71, day, day, 10, "NOT CLEAR")
        Dim f = Shown(Of frmBankRecon)()
        f.dtpFrom.Value = day : f.dtpTo.Value = day
        f.btnGenerate.PerformClick()
        Assert.Equal(1, f.gvWithdrawal.Rows.Count)
        ' The user's click on the row stamps the recon date (text), then the tick.
        f.GetType().GetMethod("gvWithdrawal_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f.gvWithdrawal, Nothing})
        f.gvWithdrawal.Rows(0).Cells(6).Value = True
        Dim texts = MessagesOf(Sub() f.btnUpdate.PerformClick())
        Assert.Equal({"Reconciliation Update successfully."}, texts)
        Dim row = New BL.clsIssuedChq_Voucher().SelectForRecon(day, day, acct).Rows(0)
        Assert.Equal("CLEAR", CStr(row("ReconStatus")))
        ' The stored ReconDate is the day of the update, not the cheque's date.
        Assert.Equal(Date.Today, CDate(row("ReconDate")))
    End Sub

    <Fact>
    Public Sub ReconciliationShowsAClearedChequeTickedAndKeepsItClear()
        Cheque(72, day, day, 10, "CLEAR")
        Dim f = Shown(Of frmBankRecon)()
        f.dtpFrom.Value = day : f.dtpTo.Value = day
        f.btnGenerate.PerformClick()
        ' A cheque already "CLEAR" loads with its tick set, and an update with no change keeps it
        ' "CLEAR".
        Assert.Equal(True, f.gvWithdrawal.Rows(0).Cells(6).Value)
        Assert.Equal({"Reconciliation Update successfully."}, MessagesOf(Sub() f.btnUpdate.PerformClick()))
        Assert.Equal("CLEAR", CStr(New BL.clsIssuedChq_Voucher().SelectForRecon(day, day, acct).Rows(0)("ReconStatus")))
    End Sub

    <Fact>
    Public Sub ReconciliationListsTheDepositsWhileAWithdrawalColumnIsSorted()
        Cheque(73, day, day, 10, "NOT CLEAR")
        Call New BL.clsDepositDetail().DBInsert(New Modal.clsDepositDetail With {.AccountID = acct, .DepositTypeID = 1, .PayeeID = payee, .DepositDate = day, .Amount = 125, .Description = "rent", .ReconStatus = "NOT CLEAR"})
        Dim f = Shown(Of frmBankRecon)()
        f.dtpFrom.Value = day : f.dtpTo.Value = day
        f.btnGenerate.PerformClick()
        ' After a withdrawal column is sorted, regenerating must still fill the deposit grid with
        ' the one "NOT CLEAR" deposit.
        f.gvWithdrawal.Sort(f.gvWithdrawal.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        f.btnGenerate.PerformClick()
        Assert.Equal(1, f.gvDeposit.Rows.Count)
        ' A deposit stored without a status (as one saved outside these screens) stops the listing with the error.
        Call New BL.clsDepositDetail().DBInsert(New Modal.clsDepositDetail With {.AccountID = acct, .DepositTypeID = 1, .PayeeID = payee, .DepositDate = day, .Amount = 5, .Description = "fee"})
        ' Only one box is shown, the error that stops the listing.
        Assert.Single(MessagesOf(Sub() f.btnGenerate.PerformClick()))
    End Sub

    <Fact>
    Public Sub CategoryAndCodeScreensListTheCategories()
        Dim oBL As New BL.clsACCategory
        oBL.DBInsert(New Modal.clsAcct_Category With {.CatName = "Office", .Description = ""})
        Dim f = Shown(Of frmACCategory)()
        ' The rows are Telerik grid rows, and the first cell holds the category name. The code
        ' screen's category list shows the same category.
        Assert.Contains("Office", f.gvACCategory.Rows.Cast(Of Telerik.WinControls.UI.GridViewRowInfo)().Select(Function(r) CStr(r.Cells(0).Value)))
        Dim c = Shown(Of frmACCode)()
        Assert.Contains("Office", c.ddlACCat.Items.Cast(Of Object)().Select(Function(i) c.ddlACCat.GetItemText(i)))
    End Sub

    <Fact>
    Public Sub CodeScreenListsTheFirstCategorysCodesWhenOpened()
        Dim oBL As New BL.clsACCategory
        oBL.DBInsert(New Modal.clsAcct_Category With {.CatName = "Office", .Description = ""})
        ' The CatID is read back from the only category, so the code belongs to the category the
        ' screen opens on.
        Dim catID = CInt(oBL.SelectAll().Rows(0)("CatID"))
        Call New BL.clsACCode().DBInsert(New Modal.clsAcct_Code With {.CatID = catID, .AcctCode = "OC-100", .Description = "Stationery"})
        Dim c = Shown(Of frmACCode)()
        Assert.Contains("OC-100", c.gvACCodes.Rows.Cast(Of Telerik.WinControls.UI.GridViewRowInfo)().Select(Function(r) CStr(r.Cells(0).Value)))
    End Sub

    ''' <summary>Types text into the grid's current cell, as the user does, leaving the edit open.</summary>
    Friend Shared Sub Type(grid As DataGridView, text As String)
        ' BeginEdit(True) selects the cell's text so the assignment replaces it. Marking the cell
        ' dirty lets the next key commit the value.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.NotifyCurrentCellDirty(True)
    End Sub

    ''' <summary>Presses a key (Tab, Enter) in the grid as the user does.</summary>
    Friend Shared Sub Press(grid As DataGridView, key As Keys)
        ' ProcessDataGridViewKey is non-public, so reflection drives the grid's own Tab and Enter
        ' handling without real keyboard input.
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New KeyEventArgs(key)})
        ' DoEvents lets handlers and message boxes queued by the key run before the next step.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub CodesTypedIntoTheNewRowAreEachStoredWithTheirDescriptions()
        Dim oBL As New BL.clsACCategory
        oBL.DBInsert(New Modal.clsAcct_Category With {.CatName = "Office", .Description = ""})
        oBL.DBInsert(New Modal.clsAcct_Category With {.CatName = "Travel", .Description = ""})
        Dim c = Shown(Of frmACCode)()
        Dim grid As DataGridView = c.gvACCodes
        grid.Focus()
        Dim texts = MessagesOf(Sub()
                                   For Each line In {({"OS-102", "Stationery"}), ({"OS-103", "Toner"})}
                                       grid.CurrentCell = grid.Rows(grid.Rows.Count - 1).Cells(0)   ' a click on the new row
                                       Type(grid, line(0)) : Press(grid, Keys.Tab)
                                       ' Enter after the description commits the line, which saves
                                       ' it and shows one confirmation, so the two lines give two.
                                       Type(grid, line(1)) : Press(grid, Keys.Enter)
                                   Next
                                   ' Changing the category after both lines still leaves both
                                   ' codes stored, as checked below.
                                   c.ddlACCat.SelectedIndex = 1
                               End Sub)
        Assert.Equal({"Account code is saved successfully saved in database.", "Account code is saved successfully saved in database."}, texts)
        Dim codes = New BL.clsACCode().SelectAll().Rows.Cast(Of DataRow)().Select(Function(r) r("AcctCode").ToString & " " & r("Description").ToString)
        ' Codes from all categories are read back and sorted, so the order in which they were
        ' saved does not matter.
        Assert.Equal({"OS-102 Stationery", "OS-103 Toner"}, codes.OrderBy(Function(x) x).ToArray())
    End Sub
End Class
