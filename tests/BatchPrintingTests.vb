Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GUI
Imports ValmeRex

' Batch cheque printing: cheques imported from a sheet, printed as a From-To sequence, one by one
' (Skip All), skipped, and the empty grid refused.
<Collection("Database")>
Public Class BatchPrintingTests
    Inherits DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' Parent window for the screen under test; each test docks one screen in it, and Dispose
    ''' closes it before the files are removed.
    ''' </summary>
    Private ReadOnly host As New Form
    ''' <summary>
    ''' A fresh file name for each test instance, so a sheet left by one test is never read by
    ''' another; Dispose deletes it.
    ''' </summary>
    Private ReadOnly strSheet As String = Path.Combine(Path.GetTempPath(), "batch_" & Guid.NewGuid().ToString("N") & ".xls")
    ' The screen reads its grid layout from the program folder, which under the test runner is the runner's folder.
    Private ReadOnly strLayout As String = Path.Combine(Application.StartupPath, "GridLayout", "BatchPrinting.xml")
    ''' <summary>
    ''' Field initialisers run in declaration order, so strLayout is already set here. The flag is
    ''' True only when this instance is about to put the layout file there itself, so Dispose
    ''' deletes only a file it added and leaves one that was already in place.
    ''' </summary>
    Private ReadOnly copied As Boolean = Not File.Exists(strLayout)

    ''' <summary>
    ''' The settings are shared globals that the screens read while they load, so they are set
    ''' before any screen is built. The layout copy must also exist before frmBatchPrinting is
    ''' created.
    ''' </summary>
    Public Sub New()
        SoftwareType = "Trial" : producttype = "Trial" : CompID = 1 : appName = "ValmeRex 8.0" : App_Language = "en-US" : LoginName = "admin" : iconPath = "cp.ico"
        Exec("update Voucher_Setup set VoucherActive=0")
        If copied Then
            Directory.CreateDirectory(Path.GetDirectoryName(strLayout))
            ' The test build's own copy of the layout is the source. It goes to the folder the
            ' screen reads.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GridLayout", "BatchPrinting.xml"), strLayout)
        End If
    End Sub

    ''' <summary>
    ''' The test's window is closed first, then its files are removed, and the base class's cleanup
    ''' runs last. File.Delete does not throw for a missing file, so tests that never import a sheet
    ''' still clean up.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        File.Delete(strSheet)
        If copied Then File.Delete(strLayout)
        MyBase.Dispose()
    End Sub

    ' Runs action; every few ms, onForm sees the open dialogs (message boxes are closed and their text kept).
    Private Shared Function Run(action As Action, Optional onForm As Func(Of Form, Boolean) = Nothing) As List(Of String)
        ' Message-box texts, in the order the boxes were closed.
        Dim texts As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread only while messages are pumped. Its ticks
        ' therefore arrive while action sits in a dialog's modal loop or in DoEvents, and that is
        ' when open dialogs can be answered.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' A snapshot is taken because closing a form changes
                               ' Application.OpenForms during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       ' The text is read by reflection from the platform message
                                       ' box's private field, then the box is closed so the
                                       ' blocked call can return.
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       f.Close()
                                   ElseIf onForm IsNot Nothing AndAlso f.Visible Then
                                       ' Ticks that come while the dialog is answered only close message boxes.
                                       Dim answer = onForm : onForm = Nothing
                                       ' If the callback returns False it did not handle this
                                       ' form, so it is put back and offered the next visible
                                       ' form. True ends answering, and later ticks only close
                                       ' message boxes.
                                       If Not answer(f) Then onForm = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the ticks even when action throws, so no later test is
            ' answered by this callback.
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Opens a new connection to this test's database for each statement and closes it afterwards.
    ''' </summary>
    Private Sub Exec(strSQL As String)
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile)
            conn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(strSQL, conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Function Table(strSQL As String) As DataTable
        Dim dt As New DataTable
        ' The adapter opens and closes its own connection around Fill.
        Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, "Data Source=" & strFile)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Shared Sub Handler(target As Object, name As String, ParamArray args() As Object)
        ' Calls a method by name, private ones included, with the given arguments, as the form's
        ' own event wiring would.
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ' The tab as the main window's Batch Printing item makes it, docked and shown.
    Private Function Screen() As frmBatchPrinting
        Dim bp As New frmBatchPrinting
        bp.Dock = DockStyle.Fill
        host.Size = New Drawing.Size(1000, 700)
        host.Controls.Add(bp)
        ' Showing the host loads the screen. Doing it inside Run closes any message box the load
        ' raises instead of blocking the test.
        Run(Sub()
                host.Show()
                Application.DoEvents()
            End Sub)
        Return bp
    End Function

    ' A sheet of three cheques, written by the program's own export, read back by Import.
    Private Function Import(bp As frmBatchPrinting, Optional headers() As String = Nothing, Optional onMap As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim dt As New DataTable
        ' The default headings are Date, Payee, Amount, Description. Callers pass other headings
        ' to exercise the format check and the column mapping.
        For Each c In If(headers, {"Date", "Payee", "Amount", "Description"}) : dt.Columns.Add(c) : Next
        dt.Rows.Add("15-Jan-2025", "Ann", "100", "rent")
        dt.Rows.Add("16-Jan-2025", "Bob", "200", "fees")
        dt.Rows.Add("17-Jan-2025", "Cy", "300", "misc")
        Dim ex As New Export
        ex.ExportToExcel(dt, strSheet)
        ' The private filename field is set directly, so ImportFile reads this sheet without
        ' showing a file dialog.
        GetType(frmBatchPrinting).GetField("filename", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(bp, strSheet)
        Return Run(Sub() Handler(bp, "ImportFile"), onMap)
    End Function

    ' Presses Print and answers the print option dialog.
    Private Shared Function Print(bp As frmBatchPrinting, choose As Action(Of BatchPrintOption), Optional onPrintForm As Func(Of Form, Boolean) = Nothing) As List(Of String)
        ' Print blocks while the option dialog is open, and the dialog is answered from Run's
        ' ticks.
        Return Run(Sub() bp.btnPrint.PerformClick(),
                   Function(f)
                       Dim opt = TryCast(f, BatchPrintOption)
                       ' Before the option dialog is answered, any other form goes to onPrintForm,
                       ' or is passed over when there is none.
                       If opt Is Nothing Then Return onPrintForm IsNot Nothing AndAlso onPrintForm(f)
                       choose(opt)
                       opt.btnOK.PerformClick()
                       ' Returning False keeps this callback in Run, so the form Print opens after
                       ' OK, such as frmNewChqBatchPrinting, reaches onPrintForm on a later tick.
                       If onPrintForm IsNot Nothing Then Return False
                       Return True
                   End Function)
    End Function

    <Fact>
    Public Sub ImportedBatchPrintedAsSequenceLeavesThreePrintedChequesInARow()
        Dim bp = Screen()
        Import(bp)
        ' Three sheet rows become three grid rows.
        Assert.Equal(3, bp.gvBatchChq.Rows.Count)
        Print(bp, Sub(o)
                      o.rdoSequence.IsChecked = True
                      o.intFrom = 1 : o.intTo = 3
                  End Sub)
        Dim dt = Table("select c.ChequeNumber, c.Amount, c.ChequeStatus, p.Name from IssuedChq_Voucher c join Customer_Payee p on p.ID=c.PayeeID order by c.ChequeNumber")
        Assert.Equal(3, dt.Rows.Count)
        ' Printing 1 to 3 issues the numbers 1, 2, 3 to Ann, Bob and Cy in sheet order.
        Assert.Equal({1L, 2L, 3L}, dt.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("ChequeNumber"))).ToArray())
        Assert.Equal({"Ann", "Bob", "Cy"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Name"))).ToArray())
        Assert.All(dt.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("PRINTED", CStr(r("ChequeStatus"))))
        ' Cell 4 holds each row's status. Here "3" follows printing, while skipped rows hold "2",
        ' as the next tests show.
        Assert.All(bp.gvBatchChq.Rows, Sub(r) Assert.Equal("3", CStr(r.Cells(4).Value)))
    End Sub

    ' The format check asks only for Date, Payee and Amount, so a sheet without Description prints.
    <Fact>
    Public Sub SheetWithoutDescriptionPrints()
        Dim bp = Screen()
        Import(bp, {"Date", "Payee", "Amount", "Note"})
        Dim msgs = Print(bp, Sub(o)
                                 o.rdoSequence.IsChecked = True
                                 o.intFrom = 1 : o.intTo = 3
                             End Sub)
        ' DoesNotContain compares whole texts, so it checks for a box with exactly this text.
        Assert.DoesNotContain("There is NULL value(s)", msgs)
        Assert.Equal(3, Table("select * from IssuedChq_Voucher").Rows.Count)
    End Sub

    <Fact>
    Public Sub OneByOneShowsTheBatchPrintFormAndSkipAllSavesNothing()
        Dim bp = Screen()
        Import(bp)
        Dim shown As Boolean = False
        Print(bp, Sub(o) o.rdoPerCheque.IsChecked = True,
              Function(f)
                  Dim frm = TryCast(f, frmNewChqBatchPrinting)
                  If frm Is Nothing Then Return False
                  shown = True
                  ' Skip All is pressed without printing any cheque, so no IssuedChq_Voucher row
                  ' should exist.
                  frm.btnSkipAll.PerformClick()
                  Return True
              End Function)
        Assert.True(shown)
        Assert.Equal(0, Table("select * from IssuedChq_Voucher").Rows.Count)
        Assert.All(bp.gvBatchChq.Rows, Sub(r) Assert.Equal("2", CStr(r.Cells(4).Value)))
    End Sub

    ' Print per cheque after Ann was printed in a sequence: the dialog shows Bob, Print issues Bob
    ' alone and shows Cy, Skip All closes; the grid says printed, printed, skipped.
    <Fact>
    Public Sub PerChequePrintIssuesTheShownChequeAloneAndShowsTheNextPending()
        Dim bp = Screen()
        Import(bp)
        ' Printing only 1 to 1 issues Ann, which leaves Bob and Cy pending for the per-cheque run.
        Print(bp, Sub(o)
                      o.rdoSequence.IsChecked = True
                      o.intFrom = 1 : o.intTo = 1
                  End Sub)
        Dim shown As New List(Of String)
        Print(bp, Sub(o) o.rdoPerCheque.IsChecked = True,
              Function(f)
                  Dim frm = TryCast(f, frmNewChqBatchPrinting)
                  If frm Is Nothing Then Return False
                  ' The recipient is read before and after Print, so the list records which cheque
                  ' was shown at each step.
                  shown.Add(frm.lblRecipient.Text)
                  frm.btnPrint.PerformClick()
                  shown.Add(frm.lblRecipient.Text)
                  frm.btnSkipAll.PerformClick()
                  Return True
              End Function)
        Assert.Equal({"Bob", "Cy"}, shown)
        Dim dt = Table("select p.Name from IssuedChq_Voucher c join Customer_Payee p on p.ID=c.PayeeID order by c.ChequeNumber")
        Assert.Equal({"Ann", "Bob"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Name"))).ToArray())
        Assert.Equal({"3", "3", "2"}, bp.gvBatchChq.Rows.Select(Function(r) CStr(r.Cells(4).Value)).ToArray())
    End Sub

    ' The columns of the cheques Print hands to the cheque form.
    Private Shared Function Pending() As DataTable
        Dim dt As New DataTable
        ' Rows added by the tests follow this column order. Status "1" marks a pending cheque.
        For Each c In {"ID", "Date", "Payee", "ChequeType", "Amount", "Status", "Description", "Sequence"} : dt.Columns.Add(c) : Next
        Return dt
    End Function

    ' The cheque form over those cheques, for the demo account's first book, loaded.
    Private Shared Function ChequeForm(dt As DataTable) As frmNewChqBatchPrinting
        Dim frm As New frmNewChqBatchPrinting
        frm.get_chqinfo(1, 1, "DBS(Demo)", dt, 0)
        frm.formload()
        Return frm
    End Function

    <Fact>
    Public Sub SkipLeavesTheChequeUnsavedAndShowsTheNext()
        Dim dt = Pending()
        ' ShortDate formats the date in the current culture's short form.
        dt.Rows.Add("0", FormatDateTime(#1/15/2025#, DateFormat.ShortDate), "Ann", "2", "100", "1", "rent", "1")
        dt.Rows.Add("1", FormatDateTime(#1/16/2025#, DateFormat.ShortDate), "Bob", "2", "200", "1", "fees", "2")
        Dim frm = ChequeForm(dt)
        Assert.Contains("Ann", frm.lblRecipient.Text)
        ' The click handler is called with its sender and EventArgs, as a real click would call
        ' it.
        Handler(frm, "btnSkip_Click", frm.btnSkip, EventArgs.Empty)
        ' The form writes the skip into the caller's table: status "1" becomes "2".
        Assert.Equal("2", CStr(dt.Rows(0)("Status")))
        Assert.Contains("Bob", frm.lblRecipient.Text)
        Assert.Equal(0, Table("select * from IssuedChq_Voucher").Rows.Count)
    End Sub

    ' A cheque number typed with a doubled point stops Print with the error: nothing is saved, and
    ' the cheque is neither printed nor marked printed.
    <Fact>
    Public Sub MistypedChequeNumberStopsThePrintWithTheError()
        Dim dt = Pending()
        dt.Rows.Add("0", FormatDateTime(#1/15/2025#, DateFormat.ShortDate), "Ann", "2", "100", "1", "rent", "1")
        Dim frm = ChequeForm(dt)
        frm.UCChequeNo.TextBox.Text = "12..5"
        Dim msgs = Run(Sub() frm.PrintClick())
        ' Assert.Single requires exactly one message box and returns its text, which must include
        ' the mistyped number.
        Assert.Contains("12..5", Assert.Single(msgs))
        Assert.Equal("1", CStr(dt.Rows(0)("Status")))
        Assert.Equal(0, Table("select * from IssuedChq_Voucher").Rows.Count)
    End Sub

    ' A payee with & after its third character and a lakh-grouped amount format: the figure is
    ' grouped as the format says, with no comma at the payee's & position.
    <Fact>
    Public Sub LakhFormatGroupsTheAmountOfAPayeeWithAnAmpersand()
        Exec("insert into AmountFormat(FormatName, NumberFormat, NoOfDigit) values('Indian', 1, 2)")
        ' Max picks the format row just inserted, assuming IDs increase, and makes it the
        ' company's amount format.
        Exec("update Company set AmountFormatID=(select max(FormatID) from AmountFormat) where CompID=1")
        Dim dt = Pending()
        dt.Rows.Add("0", FormatDateTime(#1/15/2025#, DateFormat.ShortDate), "Ann & Lee", "2", "1234567", "1", "rent", "1")
        Dim frm = ChequeForm(dt)
        ' Worked example: 1234567 keeps its last three digits (567) as one group, then groups the
        ' rest in twos (34, then 12), and adds two decimals, giving 12,34,567.00.
        Assert.Equal("12,34,567.00", frm.lblAmount.Text)
    End Sub

    <Fact>
    Public Sub OtherHeadingsAreMappedToTheColumns()
        Dim bp = Screen()
        Import(bp, {"Cheque Date", "Name", "Value", "Memo"},
               Function(f)
                   Dim map = TryCast(f, frmMapBatchPrinting)
                   If map Is Nothing Then Return False
                   ' Each mapping row takes a sheet heading in upper case in cell 0. Row 1 takes
                   ' the amount column and row 2 the payee column, as the grid checks below show.
                   map.gvMapColumns.Rows(0).Cells(0).Value = "CHEQUE DATE"
                   map.gvMapColumns.Rows(1).Cells(0).Value = "VALUE"
                   map.gvMapColumns.Rows(2).Cells(0).Value = "NAME"
                   map.gvMapColumns.Rows(3).Cells(0).Value = "MEMO"
                   map.btnOK.PerformClick()
                   Return True
               End Function)
        Assert.Equal(3, bp.gvBatchChq.Rows.Count)
        ' For Bob's row, cells 1, 3 and 5 hold the payee, the amount and the description.
        Assert.Equal({"Bob", "200", "fees"}, {CStr(bp.gvBatchChq.Rows(1).Cells(1).Value), CStr(bp.gvBatchChq.Rows(1).Cells(3).Value), CStr(bp.gvBatchChq.Rows(1).Cells(5).Value)})
    End Sub

    ' A sheet column named like a target but not chosen for it gives way to the chosen one.
    <Fact>
    Public Sub ChosenColumnReplacesOneNamedLikeItsTarget()
        Dim bp = Screen()
        ' The sheet's Value column holds the numbers and its Amount column holds the words. For
        ' Bob, Value is 200 and Amount is "fees".
        Import(bp, {"Date", "Name", "Value", "Amount"},
               Function(f)
                   Dim map = TryCast(f, frmMapBatchPrinting)
                   If map Is Nothing Then Return False
                   map.gvMapColumns.Rows(1).Cells(0).Value = "VALUE"
                   map.gvMapColumns.Rows(2).Cells(0).Value = "NAME"
                   map.btnOK.PerformClick()
                   Return True
               End Function)
        Assert.Equal(3, bp.gvBatchChq.Rows.Count)
        ' Cell 3 shows 200, which means the chosen Value column filled the amount and the column
        ' named Amount was not used.
        Assert.Equal({"Bob", "200"}, {CStr(bp.gvBatchChq.Rows(1).Cells(1).Value), CStr(bp.gvBatchChq.Rows(1).Cells(3).Value)})
    End Sub

    <Fact>
    Public Sub UnmappedDateIsRefused()
        Dim bp = Screen()
        Dim msgs = Import(bp, {"Cheque Date", "Name", "Value", "Memo"},
                          Function(f)
                              Dim map = TryCast(f, frmMapBatchPrinting)
                              If map Is Nothing Then Return False
                              ' Posted, so that the message box OK shows is closed by the next tick.
                              map.BeginInvoke(Sub()
                                                  map.btnOK.PerformClick()
                                                  ' Close is pressed after the refused OK, so the
                                                  ' import ends with the map dialog shut.
                                                  map.btnClose.PerformClick()
                                              End Sub)
                              Return True
                          End Function)
        Assert.Contains("Date cannot be empty.", msgs)
        ' A refused mapping adds no rows to the grid.
        Assert.Equal(0, bp.gvBatchChq.Rows.Count)
    End Sub

    <Fact>
    Public Sub EmptyGridIsRefused()
        Dim bp = Screen()
        ' Nothing has been imported, so Print finds an empty grid and refuses with a message box.
        Dim msgs = Run(Sub() bp.btnPrint.PerformClick())
        Assert.Contains("There is no Cheque for printing.", msgs)
    End Sub
End Class
