Imports System.IO
Imports Xunit

''' <summary>
''' The database through the program's own DL classes, on a temp copy of the database the build
''' makes, reached by the program's Jet connection string (|DataDirectory|Database\dbValmeRex.mdb).
''' </summary>
<Collection("Database")>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, named by a new GUID, so no two
    ''' tests share a database file and the folder can be removed whole in Dispose.
    ''' </summary>
    Private ReadOnly strDir As String = Path.Combine(Path.GetTempPath(), "db_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The Database subfolder matches the path the connection string expects below |DataDirectory|.
    ''' </summary>
    Private ReadOnly strFile As String = Path.Combine(strDir, "Database", "dbValmeRex.mdb")

    ''' <summary>
    ''' Copies the database shipped beside the test assembly into the temp folder and sets the
    ''' connection up in a fixed order: folder, copy, DataDirectory, then the connection string.
    ''' Every DL call after that reads and writes only the copy.
    ''' </summary>
    Public Sub New()
        ' CreateDirectory makes strDir and its Database subfolder in one call. File.Copy fails if
        ' the target folder is missing.
        Directory.CreateDirectory(Path.GetDirectoryName(strFile))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "dbValmeRex.mdb"), strFile)
        ' DataDirectory is set to strDir so the |DataDirectory| token in the connection string
        ' below resolves to the temp folder.
        AppDomain.CurrentDomain.SetData("DataDirectory", strDir)
        ' The connection string is a shared field on clsConnectDB, so it holds for every DL
        ' instance created afterwards. The Collection("Database") attribute keeps xUnit from
        ' running these tests in parallel with others in that collection that set the same shared
        ' state.
        DL.clsConnectDB.strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|Database\dbValmeRex.mdb;Jet OLEDB:Database Password=x"
    End Sub

    ''' <summary>
    ''' DataDirectory is cleared before the folder goes. Delete with True removes the copied
    ''' database and anything a test wrote there, such as the import workbook.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>
    ''' Runs one statement straight against the copied file through SQLite, outside the DL classes,
    ''' to add rows or change the schema before a DL call. Each call opens and disposes its own
    ''' connection.
    ''' </summary>
    Private Sub Sql(ByVal strSQL As String)
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile)
            conn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(strSQL, conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub UserRightsRowIsInsertedUpdatedAndDeleted()
        Dim oDL As New DL.clsUserRights
        ' Only AddPayee and Voucher are set. The Add_User check below shows that rights left unset
        ' are stored as False, not Null.
        oDL.DBInsert(New Modal.clsUser With {.UserName = "clerk", .AddPayee = True, .Voucher = True})
        Dim dt As DataTable = oDL.SelectbyUserID("clerk")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(True, dt.Rows(0)("Add_Payee"))
        Assert.Equal(True, dt.Rows(0)("Voucher"))
        Assert.Equal(False, dt.Rows(0)("Add_User"))

        ' The update object sets only AddUser, and Add_Payee goes from True to False afterwards.
        ' So DBUpdate writes every right column from the object instead of merging it with the
        ' stored row.
        oDL.DBUpdate(New Modal.clsUser With {.UserName = "clerk", .AddUser = True})
        dt = oDL.SelectbyUserID("clerk")
        Assert.Equal(False, dt.Rows(0)("Add_Payee"))
        Assert.Equal(True, dt.Rows(0)("Add_User"))

        oDL.DBDelete("clerk")
        Assert.Equal(0, oDL.SelectbyUserID("clerk").Rows.Count)
    End Sub

    <Fact>
    Public Sub FirstLoginAdminHasEveryRightAndTheUpgradeCheckChangesNothing()
        Dim oDL As New DL.clsUserRights
        ' The check runs before the admin row is read. Afterwards every right column of admin must
        ' be True, and format 1 must still have its parts.
        oDL.check_User_Right()
        Dim row As DataRow = oDL.SelectbyUserID("admin").Rows(0)
        For Each col As DataColumn In row.Table.Columns
            ' UserName holds text, and the other two skipped columns are not expected to be True
            ' for admin, so they are left out of the CBool check.
            If col.ColumnName = "UserName" OrElse col.ColumnName = "BackupPrompt" OrElse col.ColumnName = "Save_User_Form" Then Continue For
            Assert.True(CBool(row(col)), col.ColumnName)
        Next
        ' The shipped format 1 has 5 parts. A check that rewrote the formats would change this
        ' count.
        Assert.Equal(5, New DL.clsAmountFormat().SelectFormatDetail(1).Rows.Count)
    End Sub

    <Fact>
    Public Sub BankInsertAndRenameCarriesTheNewCodeToAccountsAndAlignment()
        Dim oDL As New DL.clsBank
        oDL.DBInsert(New Modal.clsBank With {.BankCode = "OCBC", .Description = "OCBC Bank", .CountryCode = 702, .Active = True, .AmountFormat = 1})
        ' Two banks for country 702 after one insert means the shipped copy already holds one bank
        ' there.
        Assert.Equal(2, oDL.SelectbyCountryCode(702).Rows.Count)
        ' The alignment row for the old code is written directly through SQLite, so the rename
        ' below has a dependent row to carry along.
        Sql("insert into AlignmentDetail(BankCode, ControlName) values('DBS(Demo)', 'lblAmount')")

        ' OldBankCode picks the row to change and BankCode is its new key. The asserts after it
        ' show that the new code reaches Account and AlignmentDetail, and that no bank keeps the
        ' old code.
        oDL.DBUpdate(New Modal.clsBank With {.OldBankCode = "DBS(Demo)", .BankCode = "DBS", .Description = "DBS Bank", .CountryCode = 702, .Active = False, .AmountFormat = 1})
        Dim row As DataRow = oDL.SelectAll().Select("BankCode='DBS'")(0)
        Assert.Equal("DBS Bank", row("Description"))
        Assert.Equal(False, row("Active"))
        Assert.Equal(0, oDL.SelectAll().Select("BankCode='DBS(Demo)'").Length)
        Assert.Equal("DBS", New DL.clsAccount().SelectAllAcct().Rows(0)("BankCode"))
        Assert.Equal(1, New DL.clsAlignmentDetail().SelectByBankCode("DBS").Rows.Count)
    End Sub

    <Fact>
    Public Sub AmountFormatUpdateRebuildsTheNameAndReplacesTheParts()
        Dim detail As New Modal.AmountFormatDetail
        ' FormatDetail runs before any row is added. The four-value Rows.Add calls rely on the
        ' AmountDetail columns, because DataTable.Rows.Add throws when given more values than the
        ' table has columns.
        detail.FormatDetail()
        detail.AmountDetail.Rows.Add(Nothing, "Thousand", "3", "2")
        detail.AmountDetail.Rows.Add(Nothing, "Million", "3", "1")
        Dim oDL As New DL.clsAmountFormat
        ' The name passed in already carries a pattern, yet it comes back as Default(999,999.000).
        ' The part before the parenthesis is kept and the pattern is rebuilt, with as many digits
        ' after the point as NoofDigit: 3 here, 2 in the insert test.
        oDL.DBAmountFormatUpdate(New Modal.clsAmountFormat With {.FormatID = 1, .FormatName = "Default(999,999,999,999,999.00)", .NumberFormat = 0, .NoofDigit = 3}, detail)
        Dim row As DataRow = oDL.SelectAllFormat().Rows(0)
        Assert.Equal("Default(999,999.000)", row("FormatName"))
        Assert.Equal(3, row("NoOfDigit"))
        ' The two new parts replace the format's 5 shipped parts rather than joining them, and
        ' they read back in the order they were added.
        Assert.Equal({"Thousand", "Million"}, oDL.SelectFormatDetail(1).Rows.Cast(Of DataRow).Select(Function(r) r("AmountName").ToString()).ToArray())
    End Sub

    ' Jet compares text without case: SQLite's TEXT COLLATE NOCASE columns do the same.
    <Fact>
    Public Sub TextCompareIgnoresCase()
        ' The lookup uses ADMIN while the stored user is admin. One row back shows the comparison
        ' ignores case.
        Assert.Equal(1, New DL.clsUserRights().SelectbyUserID("ADMIN").Rows.Count)
    End Sub

    ' ALTER TABLE ... ADD COLUMN [x] Bit: Jet's Yes/No column is False in existing rows, not Null.
    <Fact>
    Public Sub UpgradeAddsBitColumnsThatAreFalseInExistingRows()
        For Each strCol As String In {"Delete_Cheque", "Delete_Payee", "Delete_Customer", "Delete_ACCategory", "Delete_ACCode", "BackupPrompt"}
            ' Dropping these columns through SQLite puts the table back to a state without them,
            ' so check_User_Right has columns to add.
            Sql("ALTER TABLE User_Rights DROP COLUMN " & strCol)
        Next
        Call New DL.clsUserRights().check_User_Right()
        ' The admin row existed before the columns were added back, so its values in them show
        ' what existing rows get.
        Dim row As DataRow = New DL.clsUserRights().SelectbyUserID("admin").Rows(0)
        Assert.Equal(False, row("BackupPrompt"))
        Assert.Equal(False, row("Delete_Cheque"))
    End Sub

    ' "FormatName=FormatName+'(...)'": + next to a text literal joins text.
    <Fact>
    Public Sub AmountFormatInsertAppendsThePatternToTheName()
        Dim detail As New Modal.AmountFormatDetail
        detail.FormatDetail()
        detail.AmountDetail.Rows.Add(Nothing, "Thousand", "3", "2")
        detail.AmountDetail.Rows.Add(Nothing, "Lakh", "2", "1")
        Dim oDL As New DL.clsAmountFormat
        oDL.DBInsert(New Modal.clsAmountFormat With {.FormatName = "Indian", .Created_By = "admin", .NumberFormat = 1, .NoofDigit = 2}, detail)
        ' The delete test shows format 1 is the only shipped format, so the new one takes FormatID
        ' 2.
        Dim rows() As DataRow = oDL.SelectAllFormat().Select("FormatID=2")
        ' The name typed is Indian. The check expects the pattern appended with two digits after
        ' the point, matching NoofDigit = 2.
        Assert.Equal("Indian(99,999.00)", rows(0)("FormatName"))
        Assert.Equal(2, oDL.SelectFormatDetail(2).Rows.Count)
    End Sub

    ' "delete * from T" is Jet's form of "delete from T".
    <Fact>
    Public Sub DeleteFormatRemovesTheFormatAndItsParts()
        Dim oDL As New DL.clsAmountFormat
        ' deleteFormat returns True when it succeeds. With format 1 being the only shipped format,
        ' the format table ends up empty and its parts are gone.
        Assert.True(oDL.deleteFormat(1))
        Assert.Equal(0, oDL.SelectAllFormat().Rows.Count)
        Assert.Equal(0, oDL.SelectFormatDetail(1).Rows.Count)
    End Sub

    ''' <summary>
    ''' Adds two printed cheques for account 1 and company 1, a month apart. Each cheque number is
    ''' its date's day, so the two numbers differ.
    ''' </summary>
    Private Function TwoCheques() As DL.clsIssuedChq_Voucher
        Dim oDL As New DL.clsIssuedChq_Voucher
        For Each d As Date In {#3/15/2024#, #4/2/2024#}
            oDL.DBInsertCheque(New Modal.clsIssuedChq_Vou With {.AccountID = 1, .CompID = 1, .ChequeNumber = d.Day, .IssuedDate = d, .ChequeDate = d, .Amount = 10, .ChequeStatus = "PRINTED", .Status = "Normal"})
        Next
        Return oDL
    End Function

    ' #MM/dd/yyyy# date literals in the callers' conditions (any date separator).
    <Fact>
    Public Sub SearchTakesJetDateLiterals()
        Dim oDL As DL.clsIssuedChq_Voucher = TwoCheques()
        ' Only the earlier cheque falls inside the March range, so exactly one row comes back with
        ' its date.
        Dim dt As DataTable = oDL.SearchByCheque("ChequeDate between #03/01/2024# and #03/31/2024# and CompID=1", 1)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(#3/15/2024#, dt.Rows(0)("ChequeDate"))
        ' Dots as date separators still parse, and a range of a single day finds the April cheque.
        Assert.Equal(1, oDL.SearchByCheque("ChequeDate between #04.02.2024# and #04.02.2024#", 1).Rows.Count)
    End Sub

    ' & joins text (BankAccount = BankCode & '-' & AccountNumber).
    <Fact>
    Public Sub SearchTakesTextJoinedWithAmpersand()
        ' Both cheques are on account 1, whose bank code and account number, joined with '-', give
        ' this text. So both rows match.
        Dim dt As DataTable = TwoCheques().SearchByCheque("BankAccount='DBS(Demo)-001-000001-1' and CompID=1", 1)
        Assert.Equal(2, dt.Rows.Count)
    End Sub

    <Fact>
    Public Sub ImportReadsTheFirstSheetWithItsHeaderRow()
        ' The workbook goes into the test's temp folder, so Dispose removes it with the database.
        Dim strXls As String = Path.Combine(strDir, "import.xls")
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook
        Dim sheet = wb.CreateSheet("Sheet1")
        Dim head = sheet.CreateRow(0)
        head.CreateCell(0).SetCellValue("Name")
        head.CreateCell(1).SetCellValue("Amount")
        Dim row = sheet.CreateRow(1)
        row.CreateCell(0).SetCellValue("Alice")
        row.CreateCell(1).SetCellValue(12.5)
        ' This third cell has no header, so the import names its column F3, after its position.
        row.CreateCell(2).SetCellValue("note")
        Using fs As New FileStream(strXls, FileMode.Create)
            wb.Write(fs)
        End Using

        ' Row 0 supplies the column names and is not counted as data. The amount stays numeric
        ' instead of turning into text.
        Dim dt As DataTable = New DL.clsImport().LoadImportFile(New Modal.clsImport With {.filename = strXls})
        Assert.Equal({"Name", "Amount", "F3"}, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Alice", dt.Rows(0)("Name"))
        Assert.Equal(12.5, dt.Rows(0)("Amount"))
    End Sub

    <Fact>
    Public Sub ImportOfAMissingFileGivesNothing()
        ' For a path that doesn't exist, LoadImportFile returns Nothing.
        Assert.Null(New DL.clsImport().LoadImportFile(New Modal.clsImport With {.filename = Path.Combine(strDir, "none.xls")}))
    End Sub
End Class
