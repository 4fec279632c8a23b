Imports System.IO
Imports Xunit

''' <summary>
''' Each test works on its own copy of the program's database, through BL -> DL -> OleDb.
''' </summary>
<Collection("Database")>
Public MustInherit Class DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' Path of this test's private database copy, removed again in Dispose.
    ''' </summary>
    Protected ReadOnly strFile As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a fresh copy of the
    ''' shipped database.
    ''' </summary>
    Protected Sub New()
        ' A GUID in "N" form (32 hex digits, no hyphens) keeps copies from clashing in the shared
        ' temp folder.
        strFile = Path.Combine(Path.GetTempPath(), "dl_" & Guid.NewGuid().ToString("N") & ".mdb")
        ' The source database is expected in a Database folder under the test output directory.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "dbValmeRex.mdb"), strFile)
        ' The connection string is a shared field read by the data layer, so setting it here
        ' points every BL call of this test at the copy. Because tests share that one field, they
        ' cannot run side by side, hence the Database collection.
        DL.clsConnectDB.strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFile
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls this after each test, so the copy is deleted whether the test passed or
        ' failed.
        File.Delete(strFile)
    End Sub

    ''' <summary>
    ''' Inserts a company with amount format 1 and returns the ID the database gave it.
    ''' </summary>
    Protected Function NewCompany(ByVal Name As String) As Integer
        Dim oBLCompany As New BL.clsCompany
        oBLCompany.DBInsert(New Modal.clsCompany With {.CompanyName = Name, .AmountFormatID = 1, .Country = "Canada"})
        ' The ID is read back by name from the full company list, taking column 0 of the first
        ' match. Two companies with the same name would yield the first one listed.
        Return CInt(oBLCompany.SelectAll.Select("CompanyName='" & Name & "'")(0)(0))
    End Function

    Protected Function NewAccount(ByVal CompID As Integer, ByVal Number As String, Optional ByVal Active As Boolean = True) As Integer
        Dim oBLAccount As New BL.clsAccount
        oBLAccount.DBInsert(New Modal.clsAccount With {.AccountNumber = Number, .BankCode = "B1", .CompID = CompID, .Active = Active, .MainUnit = "Dollar", .FractionUnit = "Cent", .CurrencyCode = "CAD"})
        ' The Max(AccountID) filter picks the newest account, which relies on IDs growing with
        ' each insert.
        Return CInt(oBLAccount.SelectAllAcct.Select("AccountID=Max(AccountID)")(0)(0))
    End Function

    Protected Function NewPayee(ByVal CompID As Integer, ByVal Name As String, ByVal Type As String) As Integer
        Dim oBLPayee As New BL.clsCustomer_Payee
        oBLPayee.DBInsert(New Modal.clsCustomer_Payee With {.Name = Name, .Type = Type, .CompID = CompID, .Address1 = "1 Main St"})
        ' Payees and customers come from separate lists, so both are searched and the first row
        ' carrying the name gives its ID.
        Return CInt(oBLPayee.Payee_SelectAll.Rows.Cast(Of DataRow).Concat(oBLPayee.Cust_SelectAll.Rows.Cast(Of DataRow)).First(Function(r) r("Name").ToString = Name)("ID"))
    End Function
End Class

<Collection("Database")>
Public Class CompanyAccountTests
    Inherits DatabaseTest

    <Fact>
    Public Sub CompanyAndAccountsAreStoredAndReadBackInTheFormsColumnOrder()
        Dim CompID As Integer = NewCompany("Acme")
        Dim oBLCompany As New BL.clsCompany
        ' Each update passes only the field it sets; the asserts below show that neither update
        ' clears the other's value.
        oBLCompany.UpdateAmountFormat(New Modal.clsCompany With {.CompID = CompID, .AmountFormatID = 2})
        oBLCompany.UpdateDepositReceipt(New Modal.clsCompany With {.CompID = CompID, .RenewDepositRpt = True})
        Dim dt As DataTable = oBLCompany.SelectByID(CompID)
        ' Column 1 of the company row is its name, the position the forms read.
        Assert.Equal("Acme", dt.Rows(0)(1))
        Assert.Equal(2, CInt(dt.Rows(0)("AmountFormatID")))
        Assert.True(CBool(dt.Rows(0)("RenewDepositRpt")))

        Dim oBLAccount As New BL.clsAccount
        Dim AccountID As Integer = NewAccount(CompID, "111")
        ' The second account is inactive, so the "All" select returns both accounts while
        ' SelectByCompID returns only the active one.
        NewAccount(CompID, "222", False)
        Assert.Equal(2, oBLAccount.SelectAllbyCompID(CompID).Rows.Count)
        Dim active As DataTable = oBLAccount.SelectByCompID(CompID)
        Assert.Equal(1, active.Rows.Count)
        ' Columns of the active account, in order: ID, account number, bank code.
        Assert.Equal(AccountID, CInt(active.Rows(0)(0)))
        Assert.Equal("111", active.Rows(0)(1))
        Assert.Equal("B1", active.Rows(0)(2))
        Assert.Equal("Dollar", oBLAccount.SelectByAcctID(AccountID).Rows(0)("MainUnit"))
    End Sub

    <Fact>
    Public Sub BankRenameCarriesToAlignmentAndAccounts()
        Dim oBLBank As New BL.clsBank
        oBLBank.DBInsert(New Modal.clsBank With {.BankCode = "OLD", .Description = "Old Bank", .CountryCode = 1, .Active = True, .AmountFormat = 1})
        Dim oBLAlign As New BL.clsAlignmentDetail
        oBLAlign.DBInsert(New Modal.clsAlignmentDetails With {.BankCode = "OLD", .ControlName = "lblAmount", .Left = 10, .Top = 20, .FontName = "Tahoma", .FontSize = 9, .FontBold = True, .Orientation = "L", .DateUpdated = New Date(2024, 1, 5)})
        ' The update overwrites the row found by bank code and control name, moving Left to 15 and
        ' turning bold off.
        oBLAlign.DBUpdate(New Modal.clsAlignmentDetails With {.BankCode = "OLD", .ControlName = "lblAmount", .Left = 15, .Top = 20, .FontName = "Tahoma", .FontSize = 9, .FontBold = False, .Orientation = "P", .DateUpdated = New Date(2024, 1, 6)})
        ' OldBankCode names the bank row to rename, and BankCode is the new code.
        oBLBank.DBUpdate(New Modal.clsBank With {.BankCode = "NEW", .OldBankCode = "OLD", .Description = "New Bank", .CountryCode = 1, .Active = True, .AmountFormat = 1})

        ' Nothing is left under the old code: the alignment rows moved with the bank and kept the
        ' updated values.
        Assert.Equal(0, oBLAlign.SelectByBankCode("OLD").Rows.Count)
        Dim dt As DataTable = oBLAlign.SelectByBankCode("NEW")
        Assert.Equal("lblAmount", dt.Rows(0)(1))
        Assert.Equal(15, CInt(dt.Rows(0)("Left")))
        ' FontBold is read back under the column name Bold.
        Assert.False(CBool(dt.Rows(0)("Bold")))
        Assert.Equal("New Bank", oBLBank.SelectAll.Select("BankCode='NEW'")(0)("Description"))
    End Sub

    <Fact>
    Public Sub ShippedListsAndSettingsAreRead()
        ' The shipped country list is not empty and has ID as its first column and CountryName as
        ' its third.
        Dim dt As DataTable = New BL.clsCountry().SelectAll
        Assert.True(dt.Rows.Count > 0)
        Assert.Equal("ID", dt.Columns(0).ColumnName)
        Assert.Equal("CountryName", dt.Columns(2).ColumnName)
        Dim CompID As Integer = NewCompany("Acme")
        ' A new company gets exactly one voucher setup row, with its second column false. Single
        ' throws if there are none or several.
        Assert.False(CBool(New BL.clsVoucherSetup().SelectAll(CompID).Rows.Cast(Of DataRow).Single()(1)))
        ' New companies start their vouchers at number 1.
        Assert.Equal(1, CInt(New BL.clsCompany().SelectByID(CompID).Rows(0)("StartVoucherNo")))
        ' The first default printer row names PDF as the cheque printer.
        Assert.Equal("PDF", New BL.clsDefaultPrinter().SelectAll.Rows(0)("ChqPrinter"))
        Dim oBLLogin As New BL.clsLoginConfig
        ' Login config keeps a single row, so the second update replaces the first user instead of
        ' adding a row.
        oBLLogin.DBUpdate(New Modal.clsLoginConfig With {.Remember = True, .UserName = "ann", .Password = "pw", .CompanyName = "Acme"})
        oBLLogin.DBUpdate(New Modal.clsLoginConfig With {.Remember = True, .UserName = "bob", .Password = "pw", .CompanyName = "Acme"})
        Assert.Equal("bob", oBLLogin.SelectAll.Rows.Cast(Of DataRow).Single()("UserName"))
    End Sub
End Class

<Collection("Database")>
Public Class TypeListTests
    Inherits DatabaseTest

    <Fact>
    Public Sub TypesAndAccountCodesAreReadBackUnderTheNamesTheFormsBind()
        Dim oBLDepType As New BL.clsDepositType
        ' The name is written as DepositTypeName but read back as DepositName, the column the
        ' forms bind.
        oBLDepType.DBInsert(New Modal.clsDepositType With {.DepositTypeName = "Cash", .Description = ""})
        Dim id As Integer = CInt(oBLDepType.SelectAll.Select("DepositName='Cash'")(0)(0))
        ' Updating by ID renames the type in place; column 1 holds the name.
        oBLDepType.DBUpdate(New Modal.clsDepositType With {.DepositTypeID = id, .DepositTypeName = "Coins", .Description = "x"})
        Assert.Equal("Coins", oBLDepType.SelectAll.Select("DepositTypeID=" & id)(0)(1))

        Dim oBLWType As New BL.clsWithdrawalType
        oBLWType.DBInsert(New Modal.clsWithdrawalType With {.WithdrawTypeName = "CHEQUE", .Description = ""})
        ' Withdrawal type names are read back under WithdrawalName.
        Assert.Single(oBLWType.SelectAll.Select("WithdrawalName='CHEQUE'"))

        Dim oBLCat As New BL.clsACCategory
        oBLCat.DBInsert(New Modal.clsAcct_Category With {.CatName = "Office", .Description = ""})
        Dim CatID As Integer = CInt(oBLCat.SelectAll.Select("CatName='Office'")(0)(0))
        Dim oBLCode As New BL.clsACCode
        oBLCode.DBInsert(New Modal.clsAcct_Code With {.CatID = CatID, .AcctCode = "A100", .Description = "Paper"})
        ' Codes of one category, with columns ID, category, code and description in that order.
        Dim codes As DataTable = oBLCode.SelectbyACCatID(CatID)
        Assert.Equal("A100", codes.Rows(0)(2))
        ' The update is keyed by the CodeID taken from column 0 and changes both the code and the
        ' description.
        oBLCode.DBUpdate(New Modal.clsAcct_Code With {.CodeID = CInt(codes.Rows(0)(0)), .CatID = CatID, .AcctCode = "A200", .Description = "Ink"})
        Assert.Equal("Ink", oBLCode.SelectAll.Select("AcctCode='A200'")(0)(3))
        ' CatID + 1 names no category here, so nothing comes back.
        Assert.Equal(0, oBLCode.SelectbyACCatID(CatID + 1).Rows.Count)
    End Sub

    <Fact>
    Public Sub CustomersAndPayeesAreKeptApartByTypeAndCompany()
        ' Company One has payee Ann and customer Bob; company Two has payee Cid.
        Dim c1 As Integer = NewCompany("One"), c2 As Integer = NewCompany("Two")
        NewPayee(c1, "Ann", "Payee")
        NewPayee(c1, "Bob", "Customer")
        NewPayee(c2, "Cid", "Payee")
        Dim oBLPayee As New BL.clsCustomer_Payee
        ' The counts of one and zero show the split: payee lists leave out customers and other
        ' companies' payees, and customer lists leave out payees.
        Assert.Equal("Ann", oBLPayee.Payee_SelectByCompID(c1).Rows.Cast(Of DataRow).Single()("Name"))
        Assert.Equal("Bob", oBLPayee.Cust_SelectByCompID(c1).Rows.Cast(Of DataRow).Single()("Name"))
        Assert.Equal(1, oBLPayee.Payee_SelectByNameComp("Cid", c2).Rows.Count)
        Assert.Equal(0, oBLPayee.Payee_SelectByNameComp("Cid", c1).Rows.Count)
        Assert.Equal(0, oBLPayee.Cust_SelectByNameComp("Ann", c1).Rows.Count)
    End Sub
End Class

<Collection("Database")>
Public Class ChequeTests
    Inherits DatabaseTest

    ''' <summary>
    ''' Every cheque from this helper is 100, printed, not cleared and crossed; only company,
    ''' account, book, payee, number and date vary.
    ''' </summary>
    Private Function Cheque(ByVal CompID As Integer, ByVal AccountID As Integer, ByVal BookID As Integer, ByVal PayeeID As Integer, ByVal No As Integer, ByVal Day As Date) As Modal.clsIssuedChq_Vou
        Return New Modal.clsIssuedChq_Vou With {.CompID = CompID, .AccountID = AccountID, .ChequeBookID = BookID, .PayeeID = PayeeID, .ChequeNumber = No,
            .ChequeDate = Day, .IssuedDate = Day, .Amount = 100, .ChequeStatus = "PRINTED", .Status = "Normal", .ReconStatus = "NOT CLEAR", .CrossStatus = True}
    End Function

    ''' <summary>
    ''' FormatTable must run first so the detail table has the columns that the positional Rows.Add
    ''' fills. The amount is passed in as text.
    ''' </summary>
    Private Function Detail(ByVal VoucherNo As Integer, ByVal CodeID As Integer, ByVal Amount As String) As Modal.clsVoucherDetial
        Dim d As New Modal.clsVoucherDetial
        d.FormatTable()
        d.VoucherDetail.Rows.Add(VoucherNo, "Paper", CodeID, Amount, "1.5", "0", "")
        Return d
    End Function

    <Fact>
    Public Sub ChequeBookGivesItsUsedNumbersAndLeavesTheListWhenComplete()
        Dim CompID As Integer = NewCompany("Acme"), AccountID As Integer = NewAccount(CompID, "111")
        Dim PayeeID As Integer = NewPayee(CompID, "Ann", "Payee")
        Dim oBLBook As New BL.clsChequeBook
        ' A book holding numbers 100 and 101.
        oBLBook.DBInsert(New Modal.clsChequeBook With {.AccountID = AccountID, .BookName = "Default Book", .StartNo = 100, .EndNo = 101, .NoofCheque = 2})
        Dim BookID As Integer = oBLBook.SelectMaxChqBookNumber(AccountID)
        ' An open book is listed for its account, with its ID in column 0.
        Assert.Equal(BookID, CInt(oBLBook.SelectByAccountID(AccountID).Rows(0)(0)))
        Assert.Equal(100, CInt(oBLBook.SelectByChqBookID(BookID).Rows(0)("StartNo")))
        ' No cheques have been issued yet, so the book has no used numbers.
        Assert.Equal(0, oBLBook.Get_ChqNo(AccountID, BookID).Rows.Count)

        Dim oBLIssued As New BL.clsIssuedChq_Voucher
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, BookID, PayeeID, 100, Today))
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, BookID, PayeeID, 101, Today))
        Dim used As DataTable = oBLBook.Get_ChqNo(AccountID, BookID)
        ' Both numbers are now used, and the highest is 101.
        Assert.Equal(101, CInt(used.Select("ChequeNumber=Max(ChequeNumber)")(0)("ChequeNumber")))
        ' Used numbers are kept per book, so the next book ID has none.
        Assert.Equal(0, oBLBook.Get_ChqNo(AccountID, BookID + 1).Rows.Count)

        ' Marking the book complete drops it from the account's list of books.
        Call New BL.clsAccount().UpdateCompleteChqBook(BookID)
        Assert.Equal(0, oBLBook.SelectByAccountID(AccountID).Rows.Count)
        ' An account with no book gives 0 rather than an error.
        Assert.Equal(0, oBLBook.SelectMaxChqBookNumber(AccountID + 1))
    End Sub

    <Fact>
    Public Sub VoucherIsStoredWithItsLinesNumberedPerCompanyAndUpdatedWhole()
        Dim CompID As Integer = NewCompany("Acme"), other As Integer = NewCompany("Other")
        Dim AccountID As Integer = NewAccount(CompID, "111"), PayeeID As Integer = NewPayee(CompID, "Ann", "Payee")
        Dim oBLCat As New BL.clsACCategory
        oBLCat.DBInsert(New Modal.clsAcct_Category With {.CatName = "Office"})
        Dim CatID As Integer = CInt(oBLCat.SelectAll.Rows(0)(0))
        Dim oBLCode As New BL.clsACCode
        oBLCode.DBInsert(New Modal.clsAcct_Code With {.CatID = CatID, .AcctCode = "A100"})
        Dim CodeID As Integer = CInt(oBLCode.SelectAll.Rows(0)(0))

        Dim oBLIssued As New BL.clsIssuedChq_Voucher
        ' Before any voucher exists, the company's highest voucher number is 0.
        Assert.Equal(0, oBLIssued.SelectMaxVoucherByComp(CompID))
        ' Book 0 and cheque number 0 mean the voucher is saved through the same model without a
        ' cheque.
        Dim v As Modal.clsIssuedChq_Vou = Cheque(CompID, AccountID, 0, PayeeID, 0, New Date(2024, 3, 1))
        v.VoucherNo = 7 : v.ReceiptNo = 7 : v.ReceiptYear = 2024
        ' Saves the header and its lines together and returns the new IssuedID, which every later
        ' call uses.
        Dim IssuedID As Integer = oBLIssued.DBInsert_Voucher(v, Detail(7, CodeID, "40"))
        ' Voucher numbers are kept per company and receipt numbers per company and year. That
        ' gives 7 for this company and year, and 0 for the other company or the previous year.
        Assert.Equal(7, oBLIssued.SelectMaxVoucherByComp(CompID))
        Assert.Equal(0, oBLIssued.SelectMaxVoucherByComp(other))
        Assert.Equal(7, oBLIssued.GetReceiptNoByCompYear(2024, CompID))
        Assert.Equal(0, oBLIssued.GetReceiptNoByCompYear(2023, CompID))

        ' Edit lines carry the category ID joined in from the account code, and the amount comes
        ' back as a number although it was given as text.
        Dim lines As DataTable = oBLIssued.VoucherEdit_Detail(IssuedID)
        Assert.Equal(CatID, CInt(lines.Rows(0)("CatID")))
        Assert.Equal(40.0, CDbl(lines.Rows(0)("Amount")))
        Dim print As DataTable = oBLIssued.SelectByID(IssuedID)
        ' The print row has the company name in column 2, with the account code and category name
        ' joined in.
        Assert.Equal("Acme", print.Rows(0)(2))
        Assert.Equal("A100", print.Rows(0)("AcctCode"))
        Assert.Equal("Office", print.Rows(0)("CatName"))
        ' The condition is a raw WHERE tail, so an ORDER BY can be appended after it.
        Assert.Equal(1, oBLIssued.Rpt_AccontCat(" CompID=" & CompID & " and CatName='Office' order by IssuedDate").Rows.Count)

        ' IssuedID selects the stored row. The update replaces the single line rather than adding
        ' a second one.
        v.IssuedID = IssuedID : v.Amount = 90
        oBLIssued.DBVoucherUpdate(v, Detail(7, CodeID, "90"))
        Assert.Equal(90.0, CDbl(oBLIssued.VoucherEdit_Detail(IssuedID).Rows.Cast(Of DataRow).Single()("Amount")))
        ' A line the detail table cannot give rolls the whole update back.
        v.Amount = 5
        Dim bad As New Modal.clsVoucherDetial
        bad.VoucherDetail.Columns.Add("Description")
        bad.VoucherDetail.Rows.Add("x")
        Assert.ThrowsAny(Of Exception)(Sub() oBLIssued.DBVoucherUpdate(v, bad))
        ' After the failed update, the header amount is still 90 rather than 5, and one line
        ' remains.
        Assert.Equal(90.0, CDbl(oBLIssued.SelectAll.Select("IssuedID=" & IssuedID)(0)("Amount")))
        Assert.Equal(1, oBLIssued.Voucher_Detail_Modal(IssuedID).VoucherDetail.Rows.Count)

        ' Cancelling keeps the voucher but sets its Status to Cancelled.
        oBLIssued.CancelVoucher(IssuedID)
        Assert.Equal("Cancelled", oBLIssued.SelectPaymentVoucherbyCondition(" VoucherNo between 1 and 9 and Payee='Ann' and CompID=" & CompID).Rows(0)("Status"))
        ' Delete needs the matching company: with the other company's ID, the voucher stays.
        oBLIssued.DBChequeDelete(IssuedID, other, Nothing)
        Assert.Equal(1, oBLIssued.SelectbyCompID(CompID).Rows.Count)
        oBLIssued.DBChequeDelete(IssuedID, CompID, Nothing)
        Assert.Equal(0, oBLIssued.SelectbyCompID(CompID).Rows.Count)
        ' Deleting the voucher also removes its detail lines.
        Assert.Equal(0, oBLIssued.VoucherEdit_Detail(IssuedID).Rows.Count)
    End Sub

    <Fact>
    Public Sub SearchByConditionAndReconciliationOfCheques()
        Dim CompID As Integer = NewCompany("Acme"), AccountID As Integer = NewAccount(CompID, "111")
        Dim Ann As Integer = NewPayee(CompID, "Ann", "Payee"), Bob As Integer = NewPayee(CompID, "Bob", "Payee")
        Dim oBLIssued As New BL.clsIssuedChq_Voucher
        ' Ann's cheque 100 lies inside the searched month, Bob's 101 falls on its last day, and
        ' Bob's 102 on the day after.
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, 1, Ann, 100, New Date(2024, 1, 10)))
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, 1, Bob, 101, New Date(2024, 1, 31)))
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, 1, Bob, 102, New Date(2024, 2, 1)))

        ' The text frmEditCheque builds: payee, BankCode-AccountNumber, company and a date range.
        Dim found As DataTable = oBLIssued.SearchByCheque(" Name='Bob' and BankAccount='B1-111' and CompID=" & CompID & " and ChequeDate between #01/01/2024# and #01/31/2024#", CompID)
        ' Between includes its end date, so only 101 matches Bob, account B1-111 and the date
        ' range.
        Assert.Equal(101, CInt(found.Rows.Cast(Of DataRow).Single()("ChequeNumber")))
        Assert.Equal("111", found.Rows(0)("AccountNumber"))
        ' The number range 101 to 102 finds both of Bob's cheques regardless of their dates.
        Assert.Equal(2, oBLIssued.SearchByCheque(" CompID=" & CompID & " and ChequeNumber between 101 and 102", CompID).Rows.Count)
        Assert.Equal(1, oBLIssued.Rpt_PayeeWise("Name='Ann' and ChequeDate between #01/01/2024# and #01/31/2024# and CompID=" & CompID & " order by ChequeDate").Rows.Count)

        Dim IssuedID As Integer = CInt(found.Rows(0)("IssuedID"))
        ' Cheque 101 becomes RETURN, so the filtered reconciliation below leaves it out.
        oBLIssued.UpdateChqStatus(IssuedID, "RETURN")
        ' Reconciliation rows are taken for the account within the date range, with the tail
        ' adding a status filter and ordering. Columns 0, 3 and 6 are cheque number, payee and
        ' recon status.
        Dim recon As DataTable = oBLIssued.SelectForReconBySQL(New Date(2024, 1, 1), New Date(2024, 1, 31), AccountID, " ChequeStatus <> 'RETURN' and ChequeStatus <> 'CANCEL' ORDER BY ChequeNumber DESC")
        Assert.Equal(100, CInt(recon.Rows.Cast(Of DataRow).Single()(0)))
        Assert.Equal("Ann", recon.Rows(0)(3))
        Assert.Equal("NOT CLEAR", recon.Rows(0)(6))

        ' Clearing sets both the status and the recon date on the returned cheque.
        oBLIssued.WithdrawalReconStatus(New Modal.clsIssuedChq_Vou With {.IssuedID = IssuedID, .ReconStatus = "CLEAR", .ReconDate = New Date(2024, 2, 5)})
        recon = oBLIssued.SelectForRecon(New Date(2024, 1, 1), New Date(2024, 1, 31), AccountID)
        ' Without the extra filter, the returned cheque is listed again, now marked CLEAR.
        Assert.Equal(2, recon.Rows.Count)
        Assert.Equal("CLEAR", recon.Select("IssuedID=" & IssuedID)(0)(6))
        ' Recon detail is looked up by cheque number and status: 101 is CLEAR and 100 is not.
        Assert.Equal(1, oBLIssued.GetReconDetail(101, "CLEAR", CompID).Rows.Count)
        Assert.Equal(0, oBLIssued.GetReconDetail(100, "CLEAR", CompID).Rows.Count)
    End Sub
End Class

<Collection("Database")>
Public Class DepositTests
    Inherits DatabaseTest

    <Fact>
    Public Sub ReceiptNumbersRunPerCompanyAndYearAndDepositsReconcile()
        Dim c1 As Integer = NewCompany("One"), c2 As Integer = NewCompany("Two")
        Dim a1 As Integer = NewAccount(c1, "111"), a2 As Integer = NewAccount(c2, "222")
        Dim Bob As Integer = NewPayee(c1, "Bob", "Customer")
        Dim oBLDepType As New BL.clsDepositType
        oBLDepType.DBInsert(New Modal.clsDepositType With {.DepositTypeName = "Cash"})
        Dim TypeID As Integer = CInt(oBLDepType.SelectAll.Rows(0)(0))
        Dim oBLDeposit As New BL.clsDepositDetail
        Assert.Equal(0, oBLDeposit.GetReceiptNoByCompYear(2024, c1))
        ' Four deposits: two for company One in one year, one for company Two, and one for One in
        ' the following year.
        For Each d In {New With {.Acct = a1, .Day = New Date(2024, 5, 1)}, New With {.Acct = a1, .Day = New Date(2024, 5, 2)}, New With {.Acct = a2, .Day = New Date(2024, 5, 3)}, New With {.Acct = a1, .Day = New Date(2025, 1, 1)}}
            Dim CompID As Integer = If(d.Acct = a1, c1, c2)
            ' The next receipt number is the company's highest for that year plus one. This gives
            ' 1 and 2 for One, 1 for Two, and 1 again for One in the new year.
            Dim no As Integer = oBLDeposit.GetReceiptNoByCompYear(d.Day.Year, CompID) + 1
            ' The description contains an apostrophe, and the asserts below expect it back
            ' unchanged.
            oBLDeposit.DBInsert(New Modal.clsDepositDetail With {.DepositDate = d.Day, .DepositTypeID = TypeID, .AccountID = d.Acct, .PayeeID = Bob, .Description = "Mary's",
                .Amount = 12.5D, .ReconStatus = "NOT CLEAR", .ReceiptNo = no, .ReceiptYear = d.Day.Year})
        Next
        Assert.Equal(2, oBLDeposit.GetReceiptNoByCompYear(2024, c1))
        Assert.Equal(1, oBLDeposit.GetReceiptNoByCompYear(2024, c2))
        Assert.Equal(1, oBLDeposit.GetReceiptNoByCompYear(2025, c1))

        ' The range covers One's first two deposits. Receipt rows carry the deposit type, customer
        ' and company names.
        Dim receipts As DataTable = oBLDeposit.SelectDepositReceiptByDate(New Date(2024, 5, 1), New Date(2024, 5, 2), c1)
        Assert.Equal(2, receipts.Rows.Count)
        Assert.Equal("Cash", receipts.Rows(0)("DepositFor"))
        Assert.Equal("Bob", receipts.Rows(0)("Customer"))
        Assert.Equal("One", receipts.Rows(0)("CompanyName"))
        Assert.Equal("Mary's", receipts.Rows(0)("Description"))
        Assert.Equal(12.5D, CDec(oBLDeposit.SelectDepositReceipt(CInt(receipts.Rows(0)(0))).Rows(0)("Amount")))

        ' Reconciliation is per account within the range, so One's deposit from the following year
        ' drops out. The ORDER BY tail puts the latest deposit first.
        Dim recon As DataTable = oBLDeposit.SelectForRecon(New Date(2024, 1, 1), New Date(2024, 12, 31), a1, " ORDER BY Deposit.DepositDate DESC")
        Assert.Equal(2, recon.Rows.Count)
        Assert.Equal("Bob", recon.Rows(0)("Name"))
        Dim DepositID As Integer = CInt(recon.Rows(0)("DepositID"))
        ' Sets the recon status and date on the deposit chosen by DepositID.
        oBLDeposit.DepositRecon(New Modal.clsDepositDetail With {.DepositID = DepositID, .ReconStatus = "CLEAR", .ReconDate = New Date(2024, 6, 1)})
        ' An empty tail is accepted.
        Dim row As DataRow = oBLDeposit.SelectForRecon(New Date(2024, 1, 1), New Date(2024, 12, 31), a1, "").Select("DepositID=" & DepositID)(0)
        Assert.Equal("CLEAR", row("ReconStatus"))
        Assert.Equal(New Date(2024, 6, 1), CDate(row("ReconDate")))
    End Sub
End Class

<Collection("Database")>
Public Class UserTests
    Inherits DatabaseTest

    <Fact>
    Public Sub UsersPerCompanyTheirTabsAndRights()
        Dim c1 As Integer = NewCompany("One"), c2 As Integer = NewCompany("Two")
        Dim oBLUser As New BL.clsUser
        ' The same user name is created for both companies.
        For Each CompID In {c1, c2}
            oBLUser.DBInsert(New Modal.clsUser With {.UserName = "ann", .Password = "pw", .CompID = CompID, .UserType = "Maker", .Active = True, .AllowSignature = "FALSE"})
        Next
        ' SelectName returns each name once, although ann has two rows.
        Assert.Single(oBLUser.SelectName.Select("UserName='ann'"))
        Assert.Equal("pw", oBLUser.SelectAll.Select("UserName='ann'")(0)(2))
        ' The update is keyed by name and company, so only company Two's row changes and company
        ' One keeps pw.
        oBLUser.DBUpdate(New Modal.clsUser With {.UserName = "ann", .Password = "new", .CompID = c2, .UserType = "", .Active = False, .AllowSignature = "TRUE"})
        Dim u As DataRow = oBLUser.SelectUser(c2, "ann").Rows(0)
        Assert.Equal("new", u("Password"))
        Assert.False(CBool(u("Active")))
        Assert.Equal("pw", oBLUser.SelectUser(c1, "ann").Rows(0)("Password"))

        ' Argument 23 is the Edit Voucher tab, 47 and 48 are Sales Tax Report and Change Password.
        Dim flags(49) As Boolean
        ' Indexes are zero based. Index 22 is argument 23 (Edit Voucher), 46 is argument 47 (Sales
        ' Tax Report), and 49, the last flag, is read back as CloseActiveBank. Index 47 (Change
        ' Password) stays false.
        flags(22) = True : flags(46) = True : flags(49) = True
        ' Fifty flags are followed by the user name and company; company Two's row is left as it
        ' was.
        oBLUser.DBUpdateTab(flags(0), flags(1), flags(2), flags(3), flags(4), flags(5), flags(6), flags(7), flags(8), flags(9), flags(10), flags(11), flags(12),
            flags(13), flags(14), flags(15), flags(16), flags(17), flags(18), flags(19), flags(20), flags(21), flags(22), flags(23), flags(24), flags(25), flags(26),
            flags(27), flags(28), flags(29), flags(30), flags(31), flags(32), flags(33), flags(34), flags(35), flags(36), flags(37), flags(38), flags(39), flags(40),
            flags(41), flags(42), flags(43), flags(44), flags(45), flags(46), flags(47), flags(48), flags(49), "ann", c1)
        u = oBLUser.SelectUser(c1, "ann").Rows(0)
        Assert.True(CBool(u("tbEditVoucher")))
        Assert.False(CBool(u("tbEditCompany")))
        Assert.True(CBool(u("tbSalesTaxReport")))
        Assert.False(CBool(u("tbChangePassword")))
        Assert.True(CBool(u("CloseActiveBank")))
        Assert.False(CBool(oBLUser.SelectUser(c2, "ann").Rows(0)("tbEditVoucher")))

        Dim oBLRights As New BL.clsUserRights
        ' Rights rows are keyed by user name.
        oBLRights.DBInsert(New Modal.clsUser With {.UserName = "ann", .Delete_Cheque = True})
        Assert.True(CBool(oBLRights.SelectbyUserID("ann").Rows(0)("Delete_Cheque")))
        ' Rights are deleted first, then the user by name alone.
        oBLRights.DBDelete("ann")
        oBLUser.DBDelete(New Modal.clsUser With {.UserName = "ann"})
        Assert.Equal(0, oBLRights.SelectbyUserID("ann").Rows.Count)
        Assert.Equal(0, oBLUser.SelectNameByCompID(c1).Rows.Count)
    End Sub
End Class

<Collection("Database")>
Public Class AmountFormatTests
    Inherits DatabaseTest

    <Fact>
    Public Sub FormatIsSavedWithItsPartsUpdatedAndDeleted()
        Dim detail As New Modal.AmountFormatDetail
        ' FormatDetail must run first to give AmountDetail its columns; column 0 is left empty in
        ' each added row.
        detail.FormatDetail()
        detail.AmountDetail.Rows.Add(Nothing, "Hundred", 3, 2)
        detail.AmountDetail.Rows.Add(Nothing, "Thousand", 2, 1)
        Dim oBLFormat As New BL.clsAmountFormat
        oBLFormat.DBInsert(New Modal.clsAmountFormat With {.FormatName = "Lakh", .Created_By = "admin", .NoofDigit = 2}, detail)
        Dim row As DataRow = New BL.clsAmountFormat().SelectAllFormat.Select("FormatName like 'Lakh(*'")(0)
        Dim FormatID As Integer = CInt(row(0))
        ' With both parts and two digits, the stored name is expected as "Lakh(99,999.00)".
        Assert.Equal("Lakh(99,999.00)", row(1))
        Assert.Equal(2, New BL.clsAmountFormat().SelectFormatDetail(FormatID).Rows.Count)

        detail.AmountDetail.Rows.RemoveAt(1)
        ' Only Hundred is left and NoofDigit is not set, while the full old name is passed in.
        oBLFormat.DBUpdate(New Modal.clsAmountFormat With {.FormatID = FormatID, .FormatName = "Lakh(99,999.00)", .Created_By = "admin"}, detail)
        ' The stored name does not keep the suffix passed in but is expected as "Lakh(999.)" for
        ' the remaining part.
        Assert.Equal("Lakh(999.)", New BL.clsAmountFormat().SelectAllFormat.Select("FormatID=" & FormatID)(0)(1))
        ' The removed part is gone from the stored detail as well.
        Assert.Equal("Hundred", New BL.clsAmountFormat().SelectFormatDetail(FormatID).Rows.Cast(Of DataRow).Single()("AmountName"))
        ' deleteFormat returns True, and the format no longer appears in the list.
        Assert.True(oBLFormat.deleteFormat(FormatID))
        Assert.Equal(0, New BL.clsAmountFormat().SelectAllFormat.Select("FormatID=" & FormatID).Length)
    End Sub
End Class
