Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GUI

' Payment voucher and withdrawal jobs: each screen opened from the main window's menu as the user
' opens it, filled and pressed, then read back from a temp copy of the database.
<Collection("Database")>
Public Class VoucherTests
    Inherits DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' One main window per test, built in the constructor and disposed in Dispose; each test opens
    ''' its screens from its menus.
    ''' </summary>
    Private ReadOnly main As ValmeRex.FrmMainForm

    Public Sub New()
        ' The session globals are set before the main window is built, as a login would leave
        ' them.
        CompID = 1 : appName = "ValmeRex 8.0" : App_Language = "en-US" : LoginName = "admin" : iconPath = "cp.ico"
        main = New ValmeRex.FrmMainForm()
        main.language = "en-US"
        main.Show()
        ' Lets the work queued by Load run before a test starts.
        Application.DoEvents()
    End Sub

    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        ' The main window goes first, then the base class's own cleanup.
        main.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>Runs action, closing each message box it shows (answering Yes, or answer) and handing a modal dialog to dialog once; returns the texts.</summary>
    Private Shared Function MessagesOf(action As Action, Optional dialog As Action(Of Form) = Nothing, Optional answer As DialogResult = DialogResult.Yes) As List(Of String)
        Dim texts As New List(Of String)
        ' Add returns False for a dialog already handed over, so each modal form goes to dialog
        ' once even though it stays open across ticks.
        Dim done As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       ' The box's result is answer, Yes unless the caller asks
                                       ' otherwise.
                                       f.DialogResult = answer
                                       f.Close()
                                   ElseIf f.Modal AndAlso dialog IsNot Nothing AndAlso done.Add(f) Then
                                       dialog(f)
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

    ''' <summary>Clicks a menu item of the main window and returns the screen docked in the tab it opens.</summary>
    Private Function Opened(Of T As Control)(item As ToolStripMenuItem) As T
        item.PerformClick()
        Application.DoEvents()
        ' Takes the first control on the selected tab page; a screen of another type throws
        ' InvalidCastException.
        Return CType(main.radMainForm.SelectedPage.Controls(0), T)
    End Function

    Private Function Table(strSQL As String) As DataTable
        Dim dt As New DataTable
        ' Reads the test database file directly, bypassing the program's own data layer; the
        ' adapter opens and closes its own connection.
        Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, "Data Source=" & strFile)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Function Scalar(strSQL As String) As String
        ' First column of the first row, as text; a query with no rows throws.
        Return Table(strSQL).Rows(0)(0).ToString
    End Function

    Friend Shared Sub TypeInto(grid As DataGridView, row As Integer, column As Integer, text As String)
        grid.Focus()
        ' Setting CurrentCell first makes the edit apply to that cell.
        grid.CurrentCell = grid.Rows(row).Cells(column)
        ' BeginEdit(True) selects the cell's existing text, so the new text replaces it.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ' Marks the cell dirty so that EndEdit commits the value and raises the grid's save
        ' handlers.
        grid.NotifyCurrentCellDirty(True)
        grid.EndEdit()
        ' Lets the handlers' queued work, and any boxes they raise, run before the call returns.
        Application.DoEvents()
    End Sub

    Private Function WithdrawalType(name As String) As Integer
        Call New BL.clsWithdrawalType().DBInsert(New Modal.clsWithdrawalType With {.WithdrawTypeName = name, .Description = ""})
        ' Adds the type through the program's data layer, then reads back its id by name; if names
        ' repeat, the first row's id is returned.
        Return CInt(Scalar("Select WithdrawalTypeID from WithdrawalType where WithdrawalName='" & name & "'"))
    End Function

    ''' <summary>Writes a withdrawal voucher through the Add Withdrawal Details screen.</summary>
    Private Function Withdrawal(payee As String, type As String, ParamArray lines() As Object) As List(Of String)
        ' Each group of three arguments is one line: description in cell 0, amount in cell 3,
        ' taxed flag in cell 4; e.g. "Stamps","20",True,"Taxi","12.50",False makes two lines.
        Dim frm = Opened(Of ValmeRex.frmWithdrawalDetail)(main.AddWithdwlDetailToolStripMenuItem)
        ' Drops any lines already on the screen, so each call saves only its own lines.
        frm.gvVoucher.Rows.Clear()
        frm.ddlPayee.SelectedIndex = frm.ddlPayee.FindStringExact(payee)
        frm.ddlWithdrawalType.SelectedIndex = frm.ddlWithdrawalType.FindStringExact(type)
        ' A fixed date, so the date searches of the voucher tests find it.
        frm.dtpDate.Value = #3/15/2024#
        ' A count that is not a multiple of three makes lines(i + 1) or lines(i + 2) throw.
        For i As Integer = 0 To lines.Length - 1 Step 3
            Dim r = frm.gvVoucher.Rows.AddNew()
            r.Cells(0).Value = lines(i) : r.Cells(3).Value = lines(i + 1) : r.Cells(4).Value = lines(i + 2)
        Next
        Return MessagesOf(Sub() frm.btnSave.PerformClick())
    End Function

    <Fact>
    Public Sub VoucherSetupSavesTheTaxesAndTheInactiveFlagClosesWithdrawals()
        Dim frm = Opened(Of ValmeRex.frmVoucherSetup)(main.VoucherSetupToolStripMenuItem)
        Assert.True(frm.chkVoucherActive.Checked)
        frm.chkVoucherActive.Checked = False
        frm.txtSaleText1.Text = "GST" : frm.txtRate1.Text = "7.5" : frm.chkActive1.Checked = True
        Assert.Equal({"Voucher setup has been saved successfully."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        Dim row = Table("Select VoucherActive, SaleText1, Rate1, Active1, Active2 from Voucher_Setup where CompID=1").Rows(0)
        ' The values come back as text; Active2 stays False because only tax 1 was ticked.
        Assert.Equal({"False", "GST", "7.5", "True", "False"}, row.ItemArray.Select(Function(v) v.ToString).ToArray)

        ' Pages counted first, so the check below proves no tab was added.
        Dim pages = main.radMainForm.Pages.Count
        Assert.Equal({"Payment Voucher is inactive. Please active Payment Voucher to use this feature."},
                     MessagesOf(Sub() main.AddWithdwlDetailToolStripMenuItem.PerformClick()))
        ' With vouchers inactive, the menu shows the message and opens no screen.
        Assert.Equal(pages, main.radMainForm.Pages.Count)
    End Sub

    <Theory>
    <InlineData("GST", "abc", "Please enter a rate from 0 to 100.")>
    <InlineData("GST", "101", "Please enter a rate from 0 to 100.")>
    <InlineData("", "5", "Please enter the text of an active sales tax.")>
    Public Sub VoucherSetupRefusesABadRateOrAnActiveTaxWithoutText(text As String, rate As String, message As String)
        Dim frm = Opened(Of ValmeRex.frmVoucherSetup)(main.VoucherSetupToolStripMenuItem)
        frm.txtSaleText2.Text = text : frm.txtRate2.Text = rate : frm.chkActive2.Checked = True
        Assert.Equal({message}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        ' Every refusal leaves tax 2 inactive in the database.
        Assert.False(CBool(Scalar("Select Active2 from Voucher_Setup where CompID=1")))
    End Sub

    <Fact>
    Public Sub WithdrawalTypeTypedIntoTheNewRowIsSavedAndRenamed()
        Dim frm = Opened(Of GUI.frmWithdrawalType)(main.AddWithdrawalTypeToolStripMenuItem1)
        Dim grid As DataGridView = frm.gvWithdwlType
        frm.gvWithdwlType.AllowEditRow = True
        ' Typing into the last row, the new row, adds a type.
        Assert.Equal({"Withdrawal type is saved successfully."}, MessagesOf(Sub() TypeInto(grid, grid.Rows.Count - 1, 0, "Petty Cash")))
        frm.gvWithdwlType.AllowEditRow = True
        ' Typing into row 0 renames that type.
        Assert.Equal({"Withdrawal type is updated successfully."}, MessagesOf(Sub() TypeInto(grid, 0, 0, "Office Cash")))
        ' One row with the new name: the rename changed the row in place rather than adding one.
        Assert.Equal({"Office Cash"}, Table("Select WithdrawalName from WithdrawalType").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray)
    End Sub

    <Fact>
    Public Sub WithdrawalDetailIsSavedAsANumberedVoucherWithItsLinesAndTax()
        Call New BL.clsVoucherSetup().DBUpdate(New Modal.clsVocherSetup With {.CompID = 1, .VoucherActive = True, .SaleText1 = "GST", .Rate1 = 10, .Active1 = True})
        Dim payee = NewPayee(1, "Ann Lee", "Payee")
        Dim type = WithdrawalType("Petty Cash")
        ' Stamps 20 is taxed at 10%, and Taxi 12.50 is not taxed.
        Assert.Equal({"Payment Voucher No. 1 has been saved successfully."}, Withdrawal("Ann Lee", "Petty Cash", "Stamps", "20", True, "Taxi", "12.50", False))
        Dim v = Table("Select ChequeNumber, VoucherNo, Amount, TotalTax, Status, ReconStatus, ReceiptNo, PayeeID, WithdrawalTypeID, AccountID, IssuedID from IssuedChq_Voucher").Rows.Cast(Of DataRow).Single()
        ' Amount 32.5 = 20 + 12.5 and TotalTax 2 = 10% of 20; ChequeNumber 0 as no cheque paid it;
        ' Take(10) leaves IssuedID out, since it is only used as a key below.
        Assert.Equal({"0", "1", "32.5", "2", "Normal", "NOT CLEAR", "1", payee.ToString, type.ToString, "1"}, v.ItemArray.Take(10).Select(Function(x) x.ToString).ToArray)
        ' Ordering by DetailID keeps the lines in the order they were typed; Taxi's tax is 0
        ' because it was not taxed.
        Assert.Equal({"Stamps 20 2", "Taxi 12.5 0"}, Table("Select Description, Amount, Tax1 from VoucherDetail where IssuedID=" & v(10).ToString & " order by DetailID").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray)
        ' The next voucher takes the next number.
        Assert.Equal({"Payment Voucher No. 2 has been saved successfully."}, Withdrawal("Ann Lee", "Petty Cash", "Fuel", "5", False))
    End Sub

    ' With three sales taxes the Add Withdrawal Details grid is wider than a small window: the end of its scroll bar
    ' brings the third tax into view, and a click there ticks it.
    <Fact>
    Public Sub WithdrawalDetailScrollsToItsThirdTaxWhichAClickTicks()
        ' Three active taxes, at 10, 5 and 2 percent, make the grid wide enough to scroll.
        Call New BL.clsVoucherSetup().DBUpdate(New Modal.clsVocherSetup With {.CompID = 1, .VoucherActive = True, .SaleText1 = "GST", .Rate1 = 10, .Active1 = True,
                                                                             .SaleText2 = "PST", .Rate2 = 5, .Active2 = True, .SaleText3 = "VAT", .Rate3 = 2, .Active3 = True})
        NewPayee(1, "Ann Lee", "Payee") : WithdrawalType("Petty Cash")
        Dim frm = Opened(Of ValmeRex.frmWithdrawalDetail)(main.AddWithdwlDetailToolStripMenuItem)
        frm.ddlPayee.SelectedIndex = 0 : frm.ddlWithdrawalType.SelectedIndex = 0
        Dim r = frm.gvVoucher.Rows.AddNew()
        r.Cells(0).Value = "Stamps" : r.Cells(3).Value = "50"
        ' A fixed window width that the existing comment calls small for three taxes.
        main.Width = 1200
        Application.DoEvents()
        Dim grid As DataGridView = frm.gvVoucher
        ' Sends down, click and up to a control through ChequePrintingTests.Handler, then lets the
        ' grid redraw.
        Dim press = Sub(c As Control, x As Integer, y As Integer)
                        For Each name In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
                            ChequePrintingTests.Handler(c, name, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
                        Next
                        Application.DoEvents()
                    End Sub
        ' Exactly one horizontal scroll bar must be visible.
        Dim bar = grid.Controls.OfType(Of HScrollBar)().Single(Function(b) b.Visible)
        ' A click 5 px from the bar's right end scrolls toward the last columns.
        press(bar, bar.Width - 5, bar.Height \ 2)
        ' Column 6 of row 0, which the existing comment says is the third tax's tick.
        Dim cell = grid.GetCellDisplayRectangle(6, 0, False)
        ' The whole cell must now lie inside the grid.
        Assert.True(grid.ClientRectangle.Contains(cell))
        ' Clicks the cell's centre, which ticks the third tax.
        press(grid, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2)
        Assert.Equal({"Payment Voucher No. 1 has been saved successfully."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        ' Tax3 1 = 2% of 50; TotalTax is also 1, so only the third tax applies to the line.
        Assert.Equal("1 1", Scalar("Select Tax3 from VoucherDetail") & " " & Scalar("Select TotalTax from IssuedChq_Voucher"))
    End Sub

    <Fact>
    Public Sub WithdrawalDetailRefusesAMissingPayeeAnEmptyVoucherAndAnEmptyAmount()
        WithdrawalType("Petty Cash")
        NewPayee(1, "Ann Lee", "Payee")
        ' An empty payee name selects no payee.
        Assert.Equal({"Please select a payee."}, Withdrawal("", "Petty Cash", "Stamps", "20", False))
        ' A voucher with no lines.
        Assert.Equal({"There is no data for Payment Voucher."}, Withdrawal("Ann Lee", "Petty Cash"))
        ' A line with an empty amount.
        Assert.Equal({"Amout cannot be empty."}, Withdrawal("Ann Lee", "Petty Cash", "Stamps", "", False))
        ' None of the three refusals saves a voucher.
        Assert.Equal(0, Table("Select * from IssuedChq_Voucher").Rows.Count)
    End Sub

    <Fact>
    Public Sub ManageVoucherFindsEditsAndCancelsAVoucher()
        NewPayee(1, "Ann Lee", "Payee")
        WithdrawalType("Petty Cash")
        Withdrawal("Ann Lee", "Petty Cash", "Stamps", "20", False)
        ' The screen reads its grid layouts beside the program, as the program ships them.
        Dim dir = IO.Path.Combine(Application.StartupPath, "GridLayout")
        IO.Directory.CreateDirectory(dir)
        For Each f In {"EditVoucher.xml", "EditVoucherDetail.xml"}
            If Not IO.File.Exists(IO.Path.Combine(dir, f)) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GridLayout", f), IO.Path.Combine(dir, f))
        Next
        Dim frm = Opened(Of ValmeRex.frmVoucherEdit)(main.EditVoucherToolStripMenuItem)
        ' The From date starts at today.
        Assert.Equal(Today, frm.dtpFrom.Value.Date)
        Assert.Equal("Withdrawal Type", frm.gvVoucher.Columns(5).HeaderText)
        ' A range that holds the voucher's fixed date.
        frm.dtpFrom.Value = #3/1/2024# : frm.dtpTo.Value = #3/31/2024#
        MessagesOf(Sub() frm.btnSearch.PerformClick())
        Assert.Equal(1, frm.gvVoucher.Rows.Count)
        ' The total is shown with two decimals.
        Assert.Equal("20.00", frm.txtTotalAmount.Text)

        ' Cell 3 of the detail line holds the amount.
        frm.gvVoucherDetail.Rows(0).Cells(3).Value = 35
        Assert.Equal({"Payment Voucher has been successfully updated."}, MessagesOf(Sub() frm.btnEditVoucher.PerformClick()))
        ' The edit updates the voucher's total as well as its line.
        Assert.Equal("35", Scalar("Select Amount from IssuedChq_Voucher"))
        Assert.Equal("35", Scalar("Select Amount from VoucherDetail"))

        ' Cancelling with no voucher ticked is refused.
        Assert.Equal({"please select any Voucher first..."}, MessagesOf(Sub() frm.btnCancelVoucher.PerformClick()))
        ' Cell 0 is the tick that marks a voucher to cancel.
        frm.gvVoucher.Rows(0).Cells(0).Value = True
        Assert.Equal({"1 Voucher(s) Cancelled"}, MessagesOf(Sub() frm.btnCancelVoucher.PerformClick()))
        Assert.Equal("Cancelled", Scalar("Select Status from IssuedChq_Voucher"))
    End Sub

    ' The From/To boxes ask for cheque numbers, so the range finds the voucher paid by that cheque, not voucher numbers.
    <Fact>
    Public Sub ManageVoucherFindsAVoucherByItsChequeNumberRange()
        NewPayee(1, "Ann Lee", "Payee")
        WithdrawalType("Petty Cash")
        Withdrawal("Ann Lee", "Petty Cash", "Stamps", "20", False)
        Withdrawal("Ann Lee", "Petty Cash", "Paper", "30", False)
        ' Table runs the Update through the adapter's Fill, which carries out the statement and
        ' returns no rows.
        Table("Update IssuedChq_Voucher set ChequeNumber=1005 where VoucherNo=1")
        Dim frm = Opened(Of ValmeRex.frmVoucherEdit)(main.EditVoucherToolStripMenuItem)
        ' The range 1000 to 1010 holds cheque 1005, while voucher 2 keeps cheque 0 and stays out.
        frm.UCFromChq.TextBox.Text = "1000" : frm.UCToChq.TextBox.Text = "1010"
        Assert.Empty(MessagesOf(Sub() frm.btnSearch.PerformClick()))
        ' One row, with cheque number 1005 and voucher number 1.
        Assert.Equal("1 1005 1", frm.gvVoucher.Rows.Count & " " & frm.gvVoucher.Rows(0).Cells(1).Value & " " & frm.gvVoucher.Rows(0).Cells(2).Value)
    End Sub

    ' A new amount typed into a taxed line is stored with the tax of that amount.
    <Fact>
    Public Sub ManageVoucherStoresTheTaxOfAnEditedAmount()
        Call New BL.clsVoucherSetup().DBUpdate(New Modal.clsVocherSetup With {.CompID = 1, .VoucherActive = True, .SaleText1 = "GST", .Rate1 = 10, .Active1 = True})
        NewPayee(1, "Ann Lee", "Payee")
        WithdrawalType("Petty Cash")
        Withdrawal("Ann Lee", "Petty Cash", "Stamps", "20", True)
        Dim frm = Opened(Of ValmeRex.frmVoucherEdit)(main.EditVoucherToolStripMenuItem)
        frm.dtpFrom.Value = #3/1/2024# : frm.dtpTo.Value = #3/31/2024#
        MessagesOf(Sub() frm.btnSearch.PerformClick())
        ' The new amount is typed as a user types it, so the grid's edit handlers run.
        TypeInto(frm.gvVoucherDetail, 0, 3, "30")
        Assert.Equal({"Payment Voucher has been successfully updated."}, MessagesOf(Sub() frm.btnEditVoucher.PerformClick()))
        ' Tax1 3 = 10% of the new amount 30.
        Assert.Equal("30 3", Scalar("Select Amount from VoucherDetail") & " " & Scalar("Select Tax1 from VoucherDetail"))
    End Sub

    <Fact>
    Public Sub ManageVoucherSaysSoWhenNothingIsFound()
        Dim frm = Opened(Of ValmeRex.frmVoucherEdit)(main.EditVoucherToolStripMenuItem)
        ' An empty database finds nothing.
        Assert.Equal({"No record found.."}, MessagesOf(Sub() frm.btnSearch.PerformClick()))
        ' A From cheque with no To cheque is refused.
        frm.UCFromChq.TextBox.Text = "5"
        Assert.Equal({"Invaild search format, please enter TO Cheque Number."}, MessagesOf(Sub() frm.btnSearch.PerformClick()))
    End Sub

    <Fact>
    Public Sub VoucherItemsAreAddedEditedAndDeleted()
        Dim frm = Opened(Of ValmeRex.frmVoucherItems)(main.ItemListToolStripMenuItem1)
        Dim r = frm.gvItems.Rows.AddNew()
        ' Item, category 1 and amount in cells 0, 1 and 3.
        r.Cells(0).Value = "Stationery" : r.Cells(1).Value = 1 : r.Cells(3).Value = "12.50"
        Assert.Equal({"Voucher items have been saved successfully."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        ' ItemCompID is the session's company, 1.
        Assert.Equal("1 Stationery 1 12.5", String.Join(" ", Table("Select ItemCompID, Item, ACCat, Amount from Voucher_Items").Rows(0).ItemArray))

        frm.gvItems.Rows(0).Cells(0).Value = "Paper"
        MessagesOf(Sub() frm.btnSave.PerformClick())
        Assert.Equal({"Paper"}, Table("Select Item from Voucher_Items").Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString).ToArray)

        ' Delete removes the current row, so it is set first.
        frm.gvItems.CurrentRow = frm.gvItems.Rows(0)
        MessagesOf(Sub() frm.btnDelete.PerformClick())
        Assert.Equal(0, Table("Select * from Voucher_Items").Rows.Count)
    End Sub

    <Fact>
    Public Sub VoucherItemsRefuseAnEmptyItemOrAmount()
        Dim frm = Opened(Of ValmeRex.frmVoucherItems)(main.ItemListToolStripMenuItem1)
        ' An empty grid is refused first.
        Assert.Equal({"There is no data to save."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        Dim r = frm.gvItems.Rows.AddNew()
        r.Cells(3).Value = "5"
        ' A line with an amount but no item.
        Assert.Equal({"Item cannot be empty."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        r.Cells(0).Value = "Paper" : r.Cells(3).Value = "five"
        ' The message names the item whose amount is not a number.
        Assert.Equal({"Amount of Paper is not a number."}, MessagesOf(Sub() frm.btnSave.PerformClick()))
        Assert.Equal(0, Table("Select * from Voucher_Items").Rows.Count)
    End Sub

    <Fact>
    Public Sub VoucherReceiptSettingsAreSavedFromTheConfigurationMenu()
        Dim dlg As ValmeRex.FrmConfigVouReceipt = Nothing
        ' The menu shows the dialog modally, so the tick hands it to the lambda while the click
        ' still waits.
        Dim texts = MessagesOf(Sub() main.VoucherReceiptToolStripMenuItem.PerformClick(),
                               Sub(f)
                                   dlg = CType(f, ValmeRex.FrmConfigVouReceipt)
                                   dlg.chkVouRpt.Checked = True : dlg.txtStartNo.Text = "100"
                                   ' Deferred until the tick returns, so the timer can answer the
                                   ' box that OK raises.
                                   dlg.BeginInvoke(New MethodInvoker(Sub() dlg.btnOK.PerformClick()))
                               End Sub)
        ' dlg is set during the action, so it is known by the time the click returns.
        dlg.Dispose()
        Assert.Equal({"Data has been updated successfully."}, texts)
        ' The tick and the start number are saved to company 1.
        Assert.Equal("True 100", String.Join(" ", Table("Select RenewVoucherRpt, StartVoucherNo from Company where CompID=1").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub VoucherReceiptRefusesAStartNumberBelowOne()
        Dim dlg As ValmeRex.FrmConfigVouReceipt = Nothing
        Dim texts = MessagesOf(Sub() main.VoucherReceiptToolStripMenuItem.PerformClick(),
                               Sub(f)
                                   dlg = CType(f, ValmeRex.FrmConfigVouReceipt)
                                   dlg.txtStartNo.Text = "0"
                                   dlg.BeginInvoke(New MethodInvoker(Sub()
                                                                         dlg.btnOK.PerformClick()
                                                                         ' A refused number leaves the dialog open, so it is
                                                                         ' closed after the click.
                                                                         dlg.Close()
                                                                     End Sub))
                               End Sub)
        dlg.Dispose()
        Assert.Equal({"Please enter a start voucher number of 1 or more."}, texts)
        ' The refusal leaves the start number at 1.
        Assert.Equal("1", Scalar("Select StartVoucherNo from Company where CompID=1"))
    End Sub

    ' One click on an account of the main window's tree, with the voucher active and no cheque alignment: each of the
    ' tree's two handlers (the selection change, the click) builds the voucher screen, which asks about the alignment.
    <Fact>
    Public Sub AClickOnAnAccountAsksForTheAlignmentOncePerHandler()
        ' Vouchers active, with no taxes.
        Call New BL.clsVoucherSetup().DBUpdate(New Modal.clsVocherSetup With {.CompID = 1, .VoucherActive = True})
        ' The bank's shipped template, not yet aligned.
        ChequePrintingTests.WithDemoTemplate(Sub()
                                                 ' Expanded so that the account node has bounds to
                                                 ' click.
                                                 main.tvBankAccount.Nodes(0).Expand()
                                                 Application.DoEvents()
                                                 Dim bounds = main.tvBankAccount.Nodes(0).Nodes(0).Bounds
                                                 ' A point 5 px inside the account node's left edge,
                                                 ' halfway down it.
                                                 Dim e As New MouseEventArgs(MouseButtons.Left, 1, bounds.X + 5, bounds.Y + bounds.Height \ 2, 0)
                                                 Dim texts = MessagesOf(Sub()
                                                                            ' Down then up on the tree gives the two handlers
                                                                            ' the existing comment names.
                                                                            ChequePrintingTests.Handler(main.tvBankAccount, "OnMouseDown", e)
                                                                            ChequePrintingTests.Handler(main.tvBankAccount, "OnMouseUp", e)
                                                                        End Sub, answer:=DialogResult.No)
                                                 ' Exactly two alignment questions, one per handler.
                                                 Assert.Equal(2, texts.Where(Function(t) t.StartsWith("Cheque Alignment has not been created")).Count)
                                                 ' Both questions answered No, the voucher screen is
                                                 ' still the open tab.
                                                 Assert.Equal("Cheque Printing Voucher", main.radMainForm.SelectedPage.Text)
                                             End Sub)
    End Sub
End Class
