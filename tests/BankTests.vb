Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GUI

' Bank jobs: the Bank tab (countries, banks, accounts and their dialogs), a new cheque book, the
' printer setup and the amount formats, each driven through its own controls and read back.
<Collection("Database")>
Public Class BankTests
    Inherits DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' Every control built by Shown is docked into this one form. Disposing the form at the end of
    ''' the test also disposes those controls.
    ''' </summary>
    Private ReadOnly host As New Form
    ''' <summary>
    ''' Holds only the files the constructor copied itself. Dispose deletes these and leaves alone
    ''' any image that was already in the program folder.
    ''' </summary>
    Private ReadOnly copied As New List(Of String)

    Public Sub New()
        ' Sets the session globals that the forms read when they are built and saved. The
        ' assertions below, such as company 1 on a new account, are checked against these values.
        SoftwareType = "Trial" : producttype = "Trial" : CompID = 1 : appName = "ValmeRex 8.0" : App_Language = "en-US" : LoginName = "admin"
        ' The Bank tab reads its flags from the program folder, which under the test runner is the
        ' runner's folder; without Checkered.png its tree stays empty.
        For Each dir As String In {"flags", "flags disbaled"}
            ' Creates the target folder first, because File.Copy does not create missing folders.
            Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Image", dir))
            ' Takes the images placed beside the test assembly. If that folder is missing,
            ' GetFiles throws and the test class cannot be constructed.
            For Each src As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Image", dir))
                Dim dest As String = Path.Combine(Application.StartupPath, "Image", dir, Path.GetFileName(src))
                ' An existing file is neither overwritten nor recorded, so cleanup never removes
                ' an image the test did not add.
                If Not File.Exists(dest) Then File.Copy(src, dest) : copied.Add(dest)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shadows the base Dispose so this interface call closes the host and deletes the copied
    ''' images before the base Dispose runs.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        copied.ForEach(Sub(f) File.Delete(f))
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Runs action on this thread; each dialog it opens is handed to answer (once), each message box
    ''' is closed. Returns the message texts.
    ''' </summary>
    Private Shared Function Run(action As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        ' Collects message texts in the order the ticks found them. The tick runs on this thread,
        ' so the list is only touched here.
        Dim texts As New List(Of String)
        ' A dialog enters this set the first time it is seen. When Add returns False, the dialog
        ' is not answered a second time.
        Dim answered As New HashSet(Of Form)
        ' Holds the dialog whose answer is running, so a tick raised by that answer's own event
        ' pumping does not close the dialog halfway through.
        Dim answering As Form = Nothing
        ' A Forms Timer ticks through the message loop on this thread. It fires only while action,
        ' or a modal dialog or message box it opened, is pumping messages.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Copies OpenForms to a list before the loop, because closing a
                               ' form during the loop would change the collection being
                               ' enumerated.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' Finds message boxes by their runtime type name and reads
                                   ' their text from a non-public field. If that field is absent,
                                   ' GetField returns Nothing and GetValue throws.
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       ' Closing the box ends its modal loop, so the code that
                                       ' showed it carries on.
                                       f.Close()
                                   ElseIf TypeOf f Is Telerik.WinControls.UI.RadForm AndAlso f.Modal AndAlso f.Visible Then
                                       ' A dialog is answered once, after this tick (its own message boxes need the timer); one still open
                                       ' after its answer is closed, but not while the answer, pumping events as it types, is still running.
                                       If answer IsNot Nothing AndAlso answered.Add(f) Then
                                           ' BeginInvoke queues the answer to run after this tick
                                           ' returns. The timer then stays free to close message
                                           ' boxes that the answer's clicks raise while it runs.
                                           f.BeginInvoke(New Action(Sub()
                                                                        answering = f
                                                                        answer(f)
                                                                        answering = Nothing
                                                                    End Sub))
                                       ElseIf f IsNot answering Then
                                           ' A dialog that was already answered and is still open,
                                           ' or any dialog when no answer was given, is closed.
                                           ' This ends its modal loop and returns control to
                                           ' action.
                                           f.Close()
                                       End If
                                   End If
                               Next
                           End Sub
        ' Starts the timer before action, so the first tick can already see a dialog that action
        ' opens modally.
        t.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even when action throws, so no later tick
            ' touches the forms of the next step.
            t.Dispose()
        End Try
        ' Returns an empty list when no message box appeared.
        Return texts
    End Function

    ''' <summary>
    ''' Builds a T, docks it to fill a 1000 by 700 host and shows it. DoEvents lets the control's
    ''' load and first layout run before the test reads its fields.
    ''' </summary>
    Private Function Shown(Of T As {Control, New})() As T
        Dim ctl As New T With {.Dock = DockStyle.Fill}
        host.Size = New Drawing.Size(1000, 700)
        host.Controls.Add(ctl)
        host.Show()
        Application.DoEvents()
        Return ctl
    End Function

    ''' <summary>
    ''' Reads the test database file with a separate adapter, so assertions see the stored rows
    ''' rather than any form's in-memory data.
    ''' </summary>
    Private Function Table(strSQL As String) As DataTable
        Dim dt As New DataTable
        ' Fill opens and closes the connection itself, and Using disposes the adapter afterwards.
        Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, "Data Source=" & strFile)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Calls a method by name by reflection, whether it is public or not, to raise handlers the
    ''' test cannot click. A misspelt name makes GetMethod return Nothing, and the call then throws.
    ''' </summary>
    Private Shared Sub Handler(target As Object, name As String, ParamArray args() As Object)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Searches only the direct children, not deeper levels. Returns the first node whose text
    ''' matches exactly, or Nothing.
    ''' </summary>
    Private Shared Function Node(nodes As Telerik.WinControls.UI.RadTreeNodeCollection, text As String) As Telerik.WinControls.UI.RadTreeNode
        For Each n As Telerik.WinControls.UI.RadTreeNode In nodes
            If n.Text = text Then Return n
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub BankTabAddsCountryBankAndAccountAndTheMainTreeShowsIt()
        Dim frm = Shown(Of ValmeRex.frmBankDetail)()
        ' The country dialog opens modally from the click, so its fields are filled and saved
        ' inside the answer. The stored name is then read back by country code 999.
        Run(Sub() frm.btnAddCountry.PerformClick(), Sub(f)
                                                        Dim c = CType(f, ValmeRex.frmAddEditCountry)
                                                        c.txtCountryCode.Text = "999" : c.txtCountryName.Text = "Testland" : c.txtCurrencyName.Text = "Test Mark"
                                                        c.txtCurrencyCode.Text = "TSM" : c.txtMainUnit.Text = "Mark" : c.txtFractionUnit.Text = "Penny"
                                                        c.btnAdd.PerformClick()
                                                    End Sub)
        Assert.Equal("Testland", Table("Select CountryName from Country where CountryCode=999").Rows(0)(0))

        ' Selecting the new country gives Add Bank the country that the new bank belongs to.
        frm.tvAccounts.SelectedNode = Node(frm.tvAccounts.Nodes, "Testland")
        Dim texts = Run(Sub() frm.btnAddBank.PerformClick(), Sub(f)
                                                                 Dim b = CType(f, FrmAddEditBank)
                                                                 b.txtBankCode.Text = "TB" : b.txtBankName.Text = "Test Bank"
                                                                 b.btnAdd.PerformClick()
                                                             End Sub)
        Assert.Equal({"Bank information has been saved successfully."}, texts)
        ' The code typed as "TB" is expected to be stored as "TB(Demo)" with amount format 1.
        ' Sixteen alignment rows are expected to be created for it.
        Dim bank = Table("Select CountryCode, AmountFormat from Bank where BankCode='TB(Demo)'").Rows(0)
        Assert.Equal({"999", "1"}, bank.ItemArray.Select(Function(v) v.ToString).ToArray)
        Assert.Equal(16, Table("Select * from AlignmentDetail where BankCode='TB(Demo)'").Rows.Count)

        ' The user clicks the bank (its click enables "Add New Bank Account").
        Dim bankNode = Node(Node(frm.tvAccounts.Nodes, "Testland").Nodes, "TB(Demo)")
        frm.tvAccounts.SelectedNode = bankNode
        ' Setting SelectedNode does not raise the click handler, so the handler is invoked
        ' directly with a tree event for the bank node.
        Handler(frm, "tvAccounts_NodeMouseClick_1", frm.tvAccounts, New Telerik.WinControls.UI.RadTreeViewEventArgs(bankNode))
        texts = Run(Sub() frm.RadButton2.PerformClick(), Sub(f)
                                                             Dim a = CType(f, ValmeRex.frmAddEditAccount)
                                                             a.txtAcctNumber.Text = "777-1" : a.txtStartChqNo.Text = "1" : a.txtEndChqNo.Text = "50"
                                                             a.btnAdd.PerformClick()
                                                         End Sub)
        Assert.Equal({"Account information has been saved successfully."}, texts)
        Dim acc = Table("Select AccountID, BankCode, CompID, CurrencyCode, MainUnit from Account where AccountNumber='777-1'").Rows(0)
        ' Skip(1) drops the generated AccountID. Currency code and main unit are expected from the
        ' country entered above, and company 1 from the session globals.
        Assert.Equal({"TB(Demo)", "1", "TSM", "Mark"}, acc.ItemArray.Skip(1).Select(Function(v) v.ToString).ToArray)
        ' The account's first cheque book is expected to end at the end cheque number typed in the
        ' dialog.
        Assert.Equal("50", Table("Select EndNo from ChequeBook where AccountID=" & acc(0).ToString).Rows(0)(0).ToString)
        ' Reaches the default FrmMainForm instance through the project's My Forms property by
        ' reflection. The main tree is expected to show the account as bank code, hyphen, account
        ' number.
        Dim forms As Object = GetType(ValmeRex.FrmMainForm).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Dim main = CType(forms.GetType().GetProperty("FrmMainForm").GetValue(forms), ValmeRex.FrmMainForm)
        Assert.NotNull(Node(Node(main.tvBankAccount.Nodes, "Testland").Nodes, "TB(Demo)-777-1"))
    End Sub

    <Fact>
    Public Sub EditingABankKeepsItsAmountFormatAndCarriesANewCodeToItsAccounts()
        ' Update status, with the current bank code typed before Show; the code is then changed
        ' before saving. The amount format must stay 2, and account 1 must follow the new code.
        Dim b As New FrmAddEditBank With {.Status = "Update", .CountryCode = 702, .selectNuformat = 2}
        b.txtBankCode.Text = "DBS(Demo)"
        b.Show()
        b.txtBankCode.Text = "POSB(Demo)" : b.txtBankName.Text = "POSB"
        Run(Sub() b.btnAdd.PerformClick())
        Assert.Equal("2", Table("Select AmountFormat from Bank where BankCode='POSB(Demo)'").Rows(0)(0).ToString)
        Assert.Equal("POSB(Demo)", Table("Select BankCode from Account where AccountID=1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub RenamingABankToATakenCodeIsNotReportedAsSaved()
        ' Adds a second bank through the business layer, so the code the rename asks for is
        ' already taken.
        Call New BL.clsBank().DBInsert(New Modal.clsBank With {.BankCode = "OCBC(Demo)", .Description = "OCBC", .CountryCode = 702, .Active = True, .AmountFormat = 1})
        Dim b As New FrmAddEditBank With {.Status = "Update", .CountryCode = 702}
        b.txtBankCode.Text = "DBS(Demo)"
        b.Show()
        b.txtBankCode.Text = "OCBC(Demo)" : b.txtBankName.Text = "OCBC"
        ' The refusal message is not fixed here, only that no success message appears. Account 1
        ' must keep its old code.
        Assert.DoesNotContain("Bank information has been saved successfully.", Run(Sub() b.btnAdd.PerformClick()))
        Assert.Equal("DBS(Demo)", Table("Select BankCode from Account where AccountID=1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub BankAddedInTheBankScreenGetsTheWizardsDefaultTemplate()
        ' Removes any template left by an earlier run, so the file read later must have been
        ' written during this test.
        Dim strTemplate As String = Path.Combine(Application.StartupPath, "Cheque", "ChqTemplate", "Tpl_OCBC(Demo).xml")
        Directory.CreateDirectory(Path.GetDirectoryName(strTemplate))
        File.Delete(strTemplate)
        Dim b As New FrmAddEditBank With {.Status = "Save", .CountryCode = 702}
        b.Show()
        ' The typed code "OCBC" is looked up afterwards as "OCBC(Demo)", both for the account and
        ' for the template file name.
        b.txtBankCode.Text = "OCBC" : b.txtBankName.Text = "OCBC Bank"
        Run(Sub() b.btnAdd.PerformClick())
        Dim a As New ValmeRex.frmAddEditAccount With {.AccountID = 0, .BankCode = "OCBC(Demo)", .CountryCode = 702}
        a.Show()
        a.txtAcctNumber.Text = "555-7" : a.txtStartChqNo.Text = "1" : a.txtEndChqNo.Text = "50"
        Run(Sub() a.btnAdd.PerformClick())
        ' the Cheque Alignment tab opens its layout; the voucher's "not created" offer reads its default date
        Dim f = Shown(Of ValmeRex.frmChequeForm)()
        ' Selecting the new bank in the cheque form must raise no message box and must show the
        ' layout panel. The template's DateUpdated is then compared with a fixed default.
        Assert.Empty(Run(Sub() f.ddlBank.SelectedIndex = f.ddlBank.FindStringExact("OCBC(Demo)")))
        Assert.True(f.pLayout.Visible)
        Assert.Equal("01/01/2011", Xml.Linq.XDocument.Load(strTemplate).Descendants("DateUpdated").First().Value)
        ' Deletes the template again, so other tests and later runs start without it.
        File.Delete(strTemplate)
    End Sub

    <Theory>
    <InlineData("", "Any Bank", "Please enter Bank Code.")>
    <InlineData("DBS", "Dup", "Bank Code already exist in database.")>
    Public Sub AddBankRefusesAnEmptyOrTakenCode(code As String, name As String, message As String)
        ' The first case leaves the code empty. The second types "DBS", which the dialog is
        ' expected to find already taken in the starting data.
        Dim b As New FrmAddEditBank With {.Status = "Save", .CountryCode = 702}
        b.Show()
        b.txtBankCode.Text = code : b.txtBankName.Text = name
        Assert.Equal({message}, Run(Sub() b.btnAdd.PerformClick()))
        ' A single row means nothing was inserted beyond the one bank the database starts with.
        Assert.Equal(1, Table("Select * from Bank").Rows.Count)
    End Sub

    <Fact>
    Public Sub AccountDialogRefusesAnEmptyNumberAndEditsAnAccount()
        Dim a As New ValmeRex.frmAddEditAccount With {.AccountID = 0, .BankCode = "DBS(Demo)", .CountryCode = 702}
        a.Show()
        ' A new account is expected to take its currency from country 702, which gives SGD.
        Assert.Equal("SGD", a.txtCurrencyCode.Text)
        Assert.Equal({"Please enter Account Number."}, Run(Sub() a.btnAdd.PerformClick()))
        ' AccountID 1 opens the existing account. Its number is expected to be read-only, so only
        ' other fields change.
        Dim e As New ValmeRex.frmAddEditAccount With {.AccountID = 1, .BankCode = "DBS(Demo)"}
        e.Show()
        Assert.True(e.txtAcctNumber.ReadOnly)
        e.txtAuthorizedPerson.Text = "Treasurer" : e.rdoDeactive.Checked = True
        Run(Sub() e.btnAdd.PerformClick())
        ' Choosing the deactivate option is expected to store Active as False.
        Assert.Equal({"Treasurer", "False"}, Table("Select AuthorizedPerson, Active from Account where AccountID=1").Rows(0).ItemArray.Select(Function(v) v.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub NewChequeBookStartsAfterTheLastBook()
        Dim frm As New ValmeRex.frmAddNewChqBook
        ' The account is given before Show, so the form's load can find that account's last cheque
        ' book.
        frm.getAccountID(1)
        frm.Show()
        ' A start of 101 and an end of 200 follow from a last book that ends at 100 and a new book
        ' of 100 cheques.
        Assert.Equal("101", frm.txtStartNo.Text)
        Assert.Equal("200", frm.txtEndNo.Text)
        frm.txtBookName.Text = "Book 2"
        ' Called outside Run, so a message box shown by this save would block the test.
        frm.btnAdd.PerformClick()
        Assert.True(frm.FlagOK)
        ' The stored count is 100, which is 200 − 101 + 1, and the new book is not complete.
        Assert.Equal({"101", "200", "100", "False"}, Table("Select StartNo, EndNo, NoofCheque, Complete from ChequeBook where BookName='Book 2' and AccountID=1").Rows(0).ItemArray.Select(Function(v) v.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub NewChequeBookRefusesAnEmptyNameOrCount()
        Dim frm As New ValmeRex.frmAddNewChqBook
        frm.getAccountID(1)
        frm.Show()
        frm.txtBookName.Text = ""
        ' Each refused save shows exactly one message. FlagOK stays False, and ChequeBook keeps
        ' its single starting row.
        Assert.Equal({"Please enter Book Name."}, Run(Sub() frm.btnAdd.PerformClick()))
        frm.txtBookName.Text = "B" : frm.txtNoofCheque.Text = ""
        Assert.Equal({"Please enter Start Cheque No. and No. of Cheques."}, Run(Sub() frm.btnAdd.PerformClick()))
        Assert.False(frm.FlagOK)
        Assert.Equal(1, Table("Select * from ChequeBook").Rows.Count)
    End Sub

    <Fact>
    Public Sub PrinterSetupStoresTheChequeAndVoucherPrinters()
        Dim frm = Shown(Of ValmeRex.frmDefaultPrinter)()
        ' The cheque printer list starts on "PDF". After saving, one setting row holds the cheque
        ' and voucher printers in that order.
        Assert.Equal("PDF", frm.ddlChqPrinter.Text)
        frm.ddlChqPrinter.SelectedIndex = frm.ddlChqPrinter.FindStringExact("Prompt for Printer")
        Assert.Equal({"Printer setting has been saved successfully."}, Run(Sub() frm.btnSave.PerformClick()))
        Dim dt = New BL.clsDefaultPrinter().SelectAll()
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal({"Prompt for Printer", "PDF"}, dt.Rows(0).ItemArray.Select(Function(v) v.ToString).ToArray)
    End Sub

    ''' <summary>
    ''' Fills the detail dialog's name, number format and digits, then adds three rows through
    ''' AddNew. Values go to cells 1 to 3 of each new current row, and cell 0 is not filled.
    ''' </summary>
    Private Sub FillFormat(d As FrmAmountFormatDetail, name As String, numberFormat As Integer, digits As String)
        d.txtAmtFormatName.Text = name
        d.ddlNumberFormat.SelectedIndex = numberFormat
        d.txtNoofDigit.Text = digits
        For Each part In {({"Hundred", "3", "3"}), ({"Thousand", "2", "2"}), ({"Lakh", "2", "1"})}
            d.gvAmountFormat.Rows.AddNew()
            For i = 0 To 2
                d.gvAmountFormat.CurrentRow.Cells(i + 1).Value = part(i)
            Next
        Next
    End Sub

    <Fact>
    Public Sub AmountFormatsAreAddedEditedAndChosenForTheCompany()
        Dim frm = Shown(Of ValmeRex.frmAmountFormat)()
        ' One row here matches the single amount format the database starts with.
        Assert.Equal(1, frm.gvAmountFormat.Rows.Count)
        Run(Sub() frm.btnAdd.PerformClick(), Sub(f)
                                                 ' The saved name gains a pattern. With number format
                                                 ' 1 and 2 digits, "Indian" is expected to become
                                                 ' "Indian(99,99,999.00)".
                                                 FillFormat(CType(f, FrmAmountFormatDetail), "Indian", 1, "2")
                                                 CType(f, FrmAmountFormatDetail).btnAdd.PerformClick()
                                             End Sub)
        ' FormatID>1 selects the format just added, because the starting format is the only other
        ' row.
        Dim row = Table("Select FormatID, FormatName, NumberFormat, NoOfDigit from AmountFormat where FormatID>1").Rows(0)
        Assert.Equal({"Indian(99,99,999.00)", "1", "2"}, row.ItemArray.Skip(1).Select(Function(v) v.ToString).ToArray)
        Assert.Equal(2, frm.gvAmountFormat.Rows.Count)

        ' Double-clicking the new format opens it with its number format and digits; three digits are stored.
        frm.gvAmountFormat.CurrentRow = frm.gvAmountFormat.Rows(1)
        ' Raises the double click by invoking the grid's protected OnCellDoubleClick for column 2
        ' of row 1, the row made current just above.
        Run(Sub() frm.gvAmountFormat.GetType().GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.gvAmountFormat, {New DataGridViewCellEventArgs(2, 1)}),
            Sub(f)
                Dim d = CType(f, FrmAmountFormatDetail)
                Assert.Equal(1, d.ddlNumberFormat.SelectedIndex)
                Assert.Equal(3, d.gvAmountFormat.Rows.Count)
                ' Three digits are expected to change the stored pattern to three decimals,
                ' "99,99,999.000".
                d.txtNoofDigit.Text = "3"
                d.btnAdd.PerformClick()
            End Sub)
        Assert.Equal({"Indian(99,99,999.000)", "1", "3"}, Table("Select FormatName, NumberFormat, NoOfDigit from AmountFormat where FormatID=" & row(0).ToString).Rows(0).ItemArray.Select(Function(v) v.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub AmountFormatDetailRefusesBadDigitsAndAnEmptyGrid()
        Dim d As New FrmAmountFormatDetail
        ' Format ID 0 with an empty name opens the dialog for a new format. Saving with an empty
        ' grid is refused first.
        d.get_formatid(0, "", 0, 2)
        d.Show()
        Assert.Equal({"There is no row to save for Amount Format Detail."}, Run(Sub() d.btnAdd.PerformClick()))
        FillFormat(d, "Odd", 0, "x")
        ' "x" is refused as a digit count even with rows filled, and AmountFormat keeps its one
        ' starting row.
        Assert.Equal({"Please enter No. of Digits from 0 to 4."}, Run(Sub() d.btnAdd.PerformClick()))
        Assert.Equal(1, Table("Select * from AmountFormat").Rows.Count)
    End Sub
    ' A row typed into Amount Format's new row, with Tab between its cells and after the last, is added; the next new
    ' row only clicked into and left adds nothing, so Save stores the format with its one row.
    <Fact>
    Public Sub AmountFormatNewRowOnlyClickedIntoIsNotAdded()
        Dim frm = Shown(Of ValmeRex.frmAmountFormat)()
        Dim msgs = Run(Sub() frm.btnAdd.PerformClick(), Sub(f)
                                                            Dim d = CType(f, FrmAmountFormatDetail)
                                                            ' The grid is driven as a plain DataGridView. The
                                                            ' text and keys are sent through the helpers of
                                                            ' ReportJobTests.
                                                            Dim grid As DataGridView = d.gvAmountFormat
                                                            d.txtAmtFormatName.Text = "Fmt Two" : d.ddlNumberFormat.SelectedIndex = 1 : d.txtNoofDigit.Text = "2"
                                                            grid.Focus()
                                                            ' Starts in cell 1, as FillFormat does, typing name,
                                                            ' size and sequence with Tab after each.
                                                            grid.CurrentCell = grid.Rows(0).Cells(1)
                                                            For Each typed In {"Lakh", "2", "1"}
                                                                ReportJobTests.Type(grid, typed) : ReportJobTests.Press(grid, Keys.Tab)
                                                            Next
                                                            ' Opens and ends an edit on the next new row without
                                                            ' typing anything into it.
                                                            grid.BeginEdit(True)
                                                            grid.EndEdit()
                                                            ' Lets queued row events finish before the save
                                                            ' reads the grid.
                                                            Application.DoEvents()
                                                            d.btnAdd.PerformClick()
                                                        End Sub)
        Assert.Equal({"Amount Format has been saved successfully."}, msgs)
        ' Joins each stored detail row as name, size and sequence. Exactly one row is expected;
        ' the LIKE matches the name with its appended pattern.
        Assert.Equal({"Lakh 2 1"}, Table("Select AmountName, Size, Sequence from AmountFormatDetail d join AmountFormat f on f.FormatID=d.FormatID where f.FormatName like 'Fmt Two%'").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray)
    End Sub
End Class
