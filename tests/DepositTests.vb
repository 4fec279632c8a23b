Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GUI

' Deposit jobs: deposit types, deposit details, the Excel import, the deposit with receipt, Edit
' Deposit and the receipt numbering, each screen shown in a window as the main window's tab shows it,
' filled and pressed, then read back from a temp copy of the database.
<Collection("Database")>
Public Class DepositJobTests
    Inherits DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' One form per test hosts the screen under test, docked to fill it. Dispose releases it
    ''' together with the screen.
    ''' </summary>
    Private ReadOnly host As New Form

    Public Sub New()
        ' Sets the program's shared globals before any screen is created. Deposit below passes
        ' CompID to the receipt-number lookup.
        CompID = 1 : appName = "ValmeRex 8.0" : App_Language = "en-US" : iconPath = "cp.ico"
        ' The mapping dialogs load their icon from the program folder, which under the test runner is the runner's.
        Dim icon As String = Path.Combine(Application.StartupPath, "cp.ico")
        ' The icon is copied only when it is missing, so later runs reuse the file. Nothing here
        ' deletes it afterwards.
        If Not File.Exists(icon) Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cp.ico"), icon)
    End Sub

    ''' <summary>Runs action, closing each message box it shows (and answering Yes); returns their texts.</summary>
    Private Shared Function MessagesOf(action As Action, Optional dialog As Action(Of Form) = Nothing) As List(Of String)
        ' texts is filled from the timer's Tick handler. A Windows Forms timer ticks on the UI
        ' thread while a message loop runs, and the loop of a modal box counts. So action can
        ' block on a box and still have it answered and closed.
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' The box is found among Application.OpenForms by its type
                                   ' name, and its text is read from a non-public field through
                                   ' reflection. A rename of either makes the lookup fail.
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       ' Every box is answered Yes, so confirmation prompts go
                                       ' ahead.
                                       f.DialogResult = DialogResult.Yes
                                       f.Close()
                                   ElseIf f.Modal AndAlso dialog IsNot Nothing Then
                                       dialog(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer is disposed in Finally, so it stops ticking even when action throws.
            t.Dispose()
        End Try
        Return texts
    End Function

    Private Function Shown(Of T As {Control, New})() As T
        ' Builds the screen with its parameterless constructor, as the generic constraint
        ' requires.
        Dim ctl As New T With {.Dock = DockStyle.Fill}
        host.Size = New Drawing.Size(1000, 700)
        host.Controls.Add(ctl)
        ' Show followed by DoEvents lets the screen's load handling run before the test touches
        ' its controls.
        host.Show()
        Application.DoEvents()
        Return ctl
    End Function

    Private Function Table(strSQL As String) As DataTable
        Dim dt As New DataTable
        ' Reads straight from the copied file with SQLite, apart from the program's data layer, so
        ' the asserts see what was actually stored.
        Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, "Data Source=" & strFile)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        ' The host form and its screen are disposed before the base cleanup runs.
        host.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>Types text into a cell of the grid as the user does: begin the edit, type, commit.</summary>
    Private Shared Sub TypeInto(grid As DataGridView, row As Integer, column As Integer, text As String)
        ' Focus and CurrentCell come before BeginEdit, because the editing control exists only
        ' during an edit. NotifyCurrentCellDirty marks the cell changed so EndEdit commits the
        ' text as a user's typing would.
        grid.Focus()
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.NotifyCurrentCellDirty(True)
        grid.EndEdit()
        ' DoEvents processes messages queued by the commit before the caller checks the results.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Saves one deposit through the business layer and returns its ID, taken as the largest
    ''' DepositID in the table. The receipt number is one more than the number
    ''' GetReceiptNoByCompYear returns for that year and company.
    ''' </summary>
    Private Function Deposit(account As Integer, type As Integer, payee As Integer, day As Date, amount As Decimal) As Integer
        Dim oBL As New BL.clsDepositDetail
        oBL.DBInsert(New Modal.clsDepositDetail With {.AccountID = account, .DepositTypeID = type, .PayeeID = payee, .DepositDate = day, .Amount = amount,
                     .Description = "Cash ", .ReconStatus = "NOT CLEAR", .ReconDate = day, .ReceiptNo = oBL.GetReceiptNoByCompYear(day.Year, CompID) + 1, .ReceiptYear = day.Year})
        Return CInt(Table("Select Max(DepositID) from Deposit").Rows(0)(0))
    End Function

    Private Function DepositType(name As String) As Integer
        Dim oBL As New BL.clsDepositType
        oBL.DBInsert(New Modal.clsDepositType With {.DepositTypeName = name, .Description = ""})
        ' The type is read back by its name, so names must be unique within a test.
        Return CInt(Table("Select DepositTypeID from DepositType where DepositName='" & name & "'").Rows(0)(0))
    End Function

    Private Function Account() As Integer
        ' Returns the first account of company 1 in the shipped copy.
        Return CInt(Table("Select AccountID from Account where CompID=1").Rows(0)(0))
    End Function

    <Fact>
    Public Sub DepositTypeTypedIntoTheNewRowIsSavedAndRenamed()
        Dim frm = Shown(Of GUI.frmDepositType)()
        Dim grid As DataGridView = frm.gvDepositType
        frm.gvDepositType.AllowEditRow = True
        ' The text is typed into the last row, the grid's new row. The save happens at commit,
        ' without any button.
        Assert.Equal({"Deposit type is saved successfully."}, MessagesOf(Sub() TypeInto(grid, grid.Rows.Count - 1, 0, "Cheque In")))
        Assert.Equal(1, Table("Select * from DepositType where DepositName='Cheque In'").Rows.Count)

        frm.gvDepositType.AllowEditRow = True
        ' Typing over row 0 renames the saved type in place, so the table ends with one name, not
        ' two.
        Assert.Equal({"Deposit type is updated successfully."}, MessagesOf(Sub() TypeInto(grid, 0, 0, "Cash In")))
        Assert.Equal({"Cash In"}, Table("Select DepositName from DepositType").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray)
    End Sub

    <Fact>
    Public Sub DepositDetailsAreSavedNotClearWithReceiptNumbersPerYear()
        Dim type = DepositType("Cash In")
        Dim payee = NewPayee(1, "Ann Lee", "Customer")
        ' A deposit dated in 2023 is saved first. The grid's two 2023 rows then take receipts 2
        ' and 3, while the January 2024 row starts again at 1.
        Deposit(Account(), type, payee, #3/1/2023#, 5D)
        Dim frm = Shown(Of ValmeRex.frmDepositDetail)()
        For Each day In {#3/2/2023#, #3/3/2023#, #1/5/2024#}
            Dim r = frm.gvDeposit.Rows.AddNew()
            ' Cells 0 to 5 hold account, type, payee, description, amount as text and date.
            r.Cells(0).Value = Account() : r.Cells(1).Value = type : r.Cells(2).Value = payee
            r.Cells(3).Value = "Sale" : r.Cells(4).Value = "12.50" : r.Cells(5).Value = day
        Next
        Assert.Equal({"3 Deposit(s) have been saved successfully."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        Dim rows = Table("Select ReceiptNo, ReceiptYear, ReconStatus, Amount from Deposit order by DepositID").Rows
        ' Each receipt number is joined to its year. Numbering counts up within a year and
        ' restarts at 1 in a new one.
        Assert.Equal({"1/2023", "2/2023", "3/2023", "1/2024"}, rows.Cast(Of DataRow).Select(Function(x) x(0).ToString & "/" & x(1).ToString).ToArray)
        Assert.Equal("NOT CLEAR", rows(3)(2))
        Assert.Equal(12.5D, CDec(rows(3)(3)))
        ' The grid is emptied after a successful save.
        Assert.Equal(0, frm.gvDeposit.Rows.Count)
    End Sub

    <Fact>
    Public Sub DepositDetailsRefuseAnEmptyGridAndARowWithoutDate()
        Dim frm = Shown(Of ValmeRex.frmDepositDetail)()
        Assert.Equal({"There is no data to save."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        Dim grid As DataGridView = frm.gvDeposit
        ' The row is checked as the user moves on from it; a Save click after it does its own job.
        Assert.Equal({"Field(s) can not be Null/Invalid.."}, MessagesOf(Sub() TypeInto(grid, grid.Rows.Count - 1, 3, "Sale")))
        ' DoEvents processes whatever the screen queued after the box closed, before the rows are
        ' counted.
        Application.DoEvents()
        ' The refused row is removed, which leaves the grid empty for the second Save check.
        Assert.Equal(0, frm.gvDeposit.Rows.Count)
        Assert.Equal({"There is no data to save."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
    End Sub

    <Fact>
    Public Sub ImportedSheetBecomesDepositsAndNewCustomers()
        DepositType("Cash In")
        NewPayee(1, "Ann Lee", "Customer")
        ' The workbook goes to the shared temp folder under a GUID name and is deleted in Finally.
        Dim strXls = Path.Combine(Path.GetTempPath(), "dep_" & Guid.NewGuid().ToString("N") & ".xls")
        Dim sheet As New DataTable
        sheet.Columns.Add("Date") : sheet.Columns.Add("Paid By") : sheet.Columns.Add("Amount") : sheet.Columns.Add("Description")
        sheet.Rows.Add("2024-02-01", "Ann Lee", "10.25", "Rent")
        sheet.Rows.Add("2024-02-02", "Bob Tan", "20", "Fee")
        ' This row's blank amount makes the import skip it, so two of the three rows arrive.
        sheet.Rows.Add("2024-02-03", "Bob Tan", "", "blank amount: skipped")
        ' The sheet is written with the program's own exporter, so the import reads a workbook in
        ' the form the program writes.
        Call New ValmeRex.Export().ExportToExcel(sheet, strXls)
        Try
            Dim frm = Shown(Of ValmeRex.frmImportDeposit)()
            ' The mapping dialog finds DATE, AMOUNT and DESCRIPTION by name; the user picks the customer column.
            Dim mapped = False
            ' The handler runs on each tick while the mapping dialog is open. The flag makes it
            ' set the column and press OK once, even if another tick comes before the dialog has
            ' closed.
            MessagesOf(Sub() frm.LoadFile(strXls), Sub(f)
                                                      If mapped Then Return
                                                      mapped = True
                                                      Dim map = CType(f, ValmeRex.FrmMapDeptColumns)
                                                      ' Row 2 of the mapping grid takes the customer
                                                      ' column. The sheet column is named in capitals in
                                                      ' its first cell.
                                                      map.gvMapColumns.Rows(2).Cells(0).Value = "PAID BY"
                                                      map.btnOK.PerformClick()
                                                  End Sub)
            Assert.Equal(2, frm.gvImport.Rows.Count)
            Assert.Equal({"2 Deposit(s) have been imported successfully."}, MessagesOf(Sub() frm.btnImport.PerformClick()))
            Dim rows = Table("Select Customer_Payee.Name, Deposit.Amount, Deposit.Description, Deposit.ReceiptNo from Deposit inner join Customer_Payee on Deposit.PayeeID=Customer_Payee.ID order by DepositID").Rows
            ' Each row's values are joined with spaces: name, amount, description, receipt.
            ' Receipts run 1 and 2 because no deposits existed before.
            Assert.Equal({"Ann Lee 10.25 Rent 1", "Bob Tan 20 Fee 2"}, rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray)
            ' The second payer was not a payee before the import. It is added as a customer of
            ' company 1.
            Assert.Equal(1, Table("Select * from Customer_Payee where Name='Bob Tan' and Type='Customer' and CompID=1").Rows.Count)
        Finally
            File.Delete(strXls)
        End Try
    End Sub

    <Fact>
    Public Sub ImportRefusesAMappingWithoutDate()
        Dim map As New ValmeRex.FrmMapDeptColumns
        Dim sheet As New DataTable
        sheet.Columns.Add("When") : sheet.Columns.Add("Amount") : sheet.Columns.Add("Customer")
        ' None of the sheet's headers is a date name, so the date field stays unmapped.
        map.GetData(sheet)
        map.Show()
        Application.DoEvents()
        Assert.Equal({"Deposit date cannot be empty."}, MessagesOf(Sub() map.btnOK.PerformClick()))
        ' FlagOK stays False after the refusal.
        Assert.False(map.FlagOK)
        map.Dispose()
    End Sub

    <Fact>
    Public Sub DepositWithReceiptSavesANewCustomerAndTheDeposit()
        DepositType("Cash In")
        Dim frm = Shown(Of ValmeRex.frmDepositReceipt)()
        ' rdoNew means the customer is typed in rather than picked. The cheque option with its
        ' number gives the description Cheque 001234 checked below.
        frm.rdoNew.IsChecked = True
        frm.txtCustomer.Text = "Carl Ng"
        frm.rdoCheque.IsChecked = True
        frm.txtBank_ChqNo.Text = "001234"
        frm.UCAmount.TextBox.Text = "250.00"
        Dim texts = MessagesOf(Sub() frm.btnSave.PerformClick())
        Assert.Equal("Deposit has been saved successfully.", texts(0))
        Dim row = Table("Select Customer_Payee.Name, Deposit.Description, Deposit.Amount, Deposit.ReceiptNo, Deposit.ReconStatus from Deposit inner join Customer_Payee on Deposit.PayeeID=Customer_Payee.ID").Rows(0)
        ' The amount reads back as 250 and the receipt as 1, the first deposit, with status NOT
        ' CLEAR.
        Assert.Equal({"Carl Ng", "Cheque 001234", "250", "1", "NOT CLEAR"}, row.ItemArray.Select(Function(v) v.ToString).ToArray)
        ' The amount box is cleared after the save, ready for the next entry.
        Assert.Equal("", frm.UCAmount.TextBox.Text)
    End Sub

    <Fact>
    Public Sub DepositWithReceiptRefusesAnEmptyAmountOrACustomerTaken()
        NewPayee(1, "Ann Lee", "Customer")
        Dim frm = Shown(Of ValmeRex.frmDepositReceipt)()
        frm.rdoCash.IsChecked = True
        ' The first save has no amount. The second has one, but its new-customer name already
        ' exists. Neither writes a deposit.
        Assert.Equal({"Please enter Amount."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        frm.UCAmount.TextBox.Text = "5"
        frm.rdoNew.IsChecked = True
        frm.txtCustomer.Text = "Ann Lee"
        Assert.Equal({"Customer Name already exist in database. Please select from database."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        Assert.Equal(0, Table("Select * from Deposit").Rows.Count)
    End Sub

    <Fact>
    Public Sub EditDepositSavesTheChangedRowKeepingItsReceipt()
        Dim type = DepositType("Cash In")
        Dim payee = NewPayee(1, "Ann Lee", "Customer")
        ' The deposit is dated today, and the Search below, run with the screen's own defaults,
        ' finds it.
        Dim id = Deposit(Account(), type, payee, Date.Today, 5D)
        Dim frm = Shown(Of ValmeRex.frmEditDepositDetail)()
        ' Before Search the grid is empty, so Update has nothing to save.
        Assert.Equal({"There is no data to save."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        frm.btnSearch.PerformClick()
        Dim grid As DataGridView = frm.gvDeposit
        Assert.Equal(1, frm.gvDeposit.Rows.Count)
        ' Cell 5 takes the amount and cell 4 the description. The receipt number is not touched,
        ' and the check shows it stays 1.
        TypeInto(grid, 0, 5, "7.75")
        TypeInto(grid, 0, 4, "Corrected")
        Assert.Equal({"1 Deposit(s) have been updated successfully."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        Dim row = Table("Select Amount, Description, ReceiptNo from Deposit where DepositID=" & id).Rows(0)
        Assert.Equal({"7.75", "Corrected", "1"}, row.ItemArray.Select(Function(v) v.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub EditDepositKeepsATypeAndCustomerOpenedAndLeftWithoutAPick()
        DepositType("Cash In")
        Dim type = DepositType("Cheque In")
        NewPayee(1, "Alpha", "Customer")
        Dim id = Deposit(Account(), type, NewPayee(1, "Beta", "Customer"), Date.Today, 5D)
        Dim frm = Shown(Of ValmeRex.frmEditDepositDetail)()
        frm.btnSearch.PerformClick()
        Dim grid As DataGridView = frm.gvDeposit
        ' Each cell is clicked until its list opens (the first click binds the grid), then left without a pick.
        For Each column In {2, 3}
            Do
                grid.CurrentCell = grid.Rows(0).Cells(column)
                grid.BeginEdit(True)
            Loop Until grid.EditingControl IsNot Nothing
            ' EndEdit without a pick must leave the saved type and customer as they were, so
            ' Update below finds nothing changed.
            grid.EndEdit()
        Next
        Assert.Equal({"There is no data to save."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        grid.CurrentCell = grid.Rows(0).Cells(2)
        grid.BeginEdit(True)
        ' Index 0 of the type list is Cash In, unlike the saved Cheque In, and that makes one
        ' change to save. The customer stays Beta.
        CType(grid.EditingControl, ComboBox).SelectedIndex = 0
        grid.EndEdit()
        Assert.Equal({"1 Deposit(s) have been updated successfully."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        Assert.Equal({"Cash In", "Beta"}, Table("Select DepositName, Name from Deposit, DepositType, Customer_Payee where Deposit.DepositTypeID=DepositType.DepositTypeID and PayeeID=ID and DepositID=" & id).Rows(0).ItemArray.Select(Function(v) v.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub ReceiptNumberingIsStoredForTheCompany()
        Dim frm = Shown(Of ValmeRex.frmConfigDepositReceipts)()
        ' The setting starts off for the shipped company.
        Assert.False(frm.chkDeptRpt.Checked)
        frm.chkDeptRpt.Checked = True
        Assert.Equal({"Data has been updated successfully."}, MessagesOf(Sub() frm.btnOK.PerformClick()))
        ' The setting is stored on company 1's row as RenewDepositRpt.
        Assert.True(CBool(Table("Select RenewDepositRpt from Company where CompID=1").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub DepositDetailsShowTheirTitleAndHeadersWithTheShippedLayout()
        ' The screen reads its grid layout beside the program, as the program ships it.
        Dim strLayout As String = Path.Combine(Application.StartupPath, "GridLayout", "DepositDetail.xml")
        ' Records whether the test placed the layout file, so only its own copy is deleted and a
        ' file already there is left alone.
        Dim copied As Boolean = Not File.Exists(strLayout)
        Directory.CreateDirectory(Path.GetDirectoryName(strLayout))
        If copied Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GridLayout", "DepositDetail.xml"), strLayout)
        Try
            Dim frm = Shown(Of ValmeRex.frmDepositDetail)()
            Assert.Same(frm.PictureBox1, frm.lblHeader1.Parent)
            ' With the layout loaded, the first column shows the header Bank.
            Assert.Equal("Bank", frm.gvDeposit.Columns(0).HeaderText)
        Finally
            If copied Then File.Delete(strLayout)
        End Try
    End Sub
End Class
