Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GUI
Imports ValmeRex

' Cheque printing jobs: issue a single cheque (ChequePrinting), the duplicate number and the
' trial's 999 cap it refuses, and a cheque with a two-line payment voucher.
<Collection("Database")>
Public Class ChequePrintingTests
    Inherits DatabaseTest
    Implements IDisposable

    Private ReadOnly host As New Form

    Public Sub New()
        SoftwareType = "Trial" : producttype = "Trial" : CompID = 1 : appName = "ValmeRex 8.0" : App_Language = "en-US" : LoginName = "admin"
        Exec("update Voucher_Setup set VoucherActive=0")
    End Sub

    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        MyBase.Dispose()
    End Sub

    ' Runs action; each message box is closed and its text returned, a modal dialog handed once to dialog.
    Private Shared Function Run(action As Action, Optional dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim done As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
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
        Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, "Data Source=" & strFile)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Friend Shared Sub Handler(target As Object, name As String, ParamArray args() As Object)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ' The screen as the main window's tree click makes it: account first, then docked and shown.
    Private Function Screen() As ChequePrinting
        Dim cp As New ChequePrinting
        cp.GetBankAccount("DBS(Demo)", 1)
        cp.Dock = DockStyle.Fill
        host.Controls.Clear()
        host.Size = New Drawing.Size(1000, 700)
        ' A shown host loads the screen as it is added, so its message boxes come inside Run.
        Run(Sub()
                host.Controls.Add(cp)
                host.Show()
                Application.DoEvents()
            End Sub)
        Return cp
    End Function

    ''' <summary>Cheque Printing Voucher for the demo account, loaded in the shown host.</summary>
    Private Function VoucherScreen() As ChequePrinting_Voucher
        Dim cv As New ChequePrinting_Voucher
        cv.GetAccountInfo("DBS(Demo)", 1)
        cv.Dock = DockStyle.Fill
        host.Size = New Drawing.Size(1000, 800)
        Run(Sub()
                host.Controls.Add(cv)
                host.Show()
            End Sub)
        Return cv
    End Function

    ' The voucher screen with the first saved voucher item ticked in Voucher Item's picker.
    Private Function VoucherScreenWithFirstItem() As ChequePrinting_Voucher
        Dim cv = VoucherScreen()
        Run(Sub() cv.btnVItem.PerformClick(),
            Sub(f)
                Dim picker = CType(f, FrmVoucherItem)
                picker.gvItem.Rows(0).Cells("colPick").Value = True
                picker.btnOK.PerformClick()
            End Sub)
        Return cv
    End Function

    Private Shared Function Fill(cp As ChequePrinting, payee As String, amount As String) As List(Of String)
        cp.rdoNew.IsChecked = True
        cp.txtPayee.Text = payee
        cp.UCAmount.TextBox.Text = amount
        Return Run(Sub() Handler(cp, "UCAmount_KeyUp", cp.UCAmount, New KeyEventArgs(Keys.D0)))
    End Function

    <Fact>
    Public Sub SavedChequeHasItsRowAndTheBookMovesOn()
        Dim cp = Screen()
        Assert.Equal("1", cp.UCChequeNo.TextBox.Text)
        Fill(cp, "Mary's Bakery", "150")
        Dim msgs = Run(Sub() cp.btnSave.PerformClick())
        Assert.Contains(msgs, Function(m) m.Contains("saved successfully"))
        Dim dt = Table("select c.ChequeNumber, c.Amount, c.ChequeStatus, p.Name from IssuedChq_Voucher c join Customer_Payee p on p.ID=c.PayeeID")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(1L, CLng(dt.Rows(0)("ChequeNumber")))
        Assert.Equal(150.0, CDbl(dt.Rows(0)("Amount")))
        Assert.Equal("SAVE", CStr(dt.Rows(0)("ChequeStatus")))
        Assert.Equal("Mary's Bakery", CStr(dt.Rows(0)("Name")))
        Assert.Equal("2", Screen().UCChequeNo.TextBox.Text)
    End Sub

    ' A payee another company adds with Share ticked (CompID 0) is listed beside this company's own
    ' and is picked for its cheque.
    <Fact>
    Public Sub PayeeSharedByAnotherCompanyIsPickedForACheque()
        NewPayee(1, "Own", "Payee")
        CompID = NewCompany("Acme")
        Dim ap As New frmAddPayee
        host.Controls.Add(ap)
        host.Show()
        ap.txtName.Text = "Kim Traders" : ap.chkShare.Checked = True
        Run(Sub() ap.btnAdd.PerformClick())
        CompID = 1
        Dim cp = Screen()
        Assert.Equal({"Own", "Kim Traders"}, cp.ddlPayee.Items.Cast(Of Object).Select(Function(i) cp.ddlPayee.GetItemText(i)).ToArray())
        cp.ddlPayee.SelectedIndex = 1
        cp.UCAmount.TextBox.Text = "321.09"
        Run(Sub() Handler(cp, "UCAmount_KeyUp", cp.UCAmount, New KeyEventArgs(Keys.D0)))
        Assert.Contains(Run(Sub() cp.btnSave.PerformClick()), Function(m) m.Contains("saved successfully"))
        Assert.Equal("Kim Traders", CStr(Table("select p.Name from IssuedChq_Voucher c join Customer_Payee p on p.ID=c.PayeeID").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub DuplicateChequeNumberIsRefused()
        Exec("insert into Customer_Payee (Name, Type, CompID) values ('Ann', 'Payee', 1)")
        Exec("insert into IssuedChq_Voucher (AccountID, PayeeID, ChequeNumber, Amount, ChequeStatus, CompID, ChequeBookID) values (1, 1, 5, 10, 'SAVE', 1, 1)")
        Dim cp = Screen()
        cp.UCChequeNo.TextBox.Enabled = True
        cp.UCChequeNo.TextBox.Text = "5"
        Fill(cp, "Bob", "20")
        Dim msgs = Run(Sub() cp.btnSave.PerformClick())
        Assert.Contains("Duplicate Cheque Number.", msgs)
        Assert.Equal(1, Table("select * from IssuedChq_Voucher").Rows.Count)
    End Sub

    <Fact>
    Public Sub EditChequeKeepsDeleteOffForAUserWithoutTheRight()
        Exec("update User_Rights set Delete_Cheque=0 where UserName='admin'")
        Exec("insert into Customer_Payee (Name, Type, CompID) values ('Ann', 'Payee', 1)")
        Call New BL.clsIssuedChq_Voucher().DBInsertCheque(New Modal.clsIssuedChq_Vou With {.AccountID = 1, .PayeeID = 1, .ChequeNumber = 5, .IssuedDate = Today, .ChequeDate = Today, .Amount = 10, .ChequeStatus = "SAVE", .CompID = 1, .ChequeBookID = 1})
        Dim f As New frmEditCheque With {.Dock = DockStyle.Fill}
        host.Controls.Add(f) : host.Show() : Application.DoEvents()
        Assert.Empty(Run(Sub() f.btnSearch.PerformClick()))
        Assert.Equal(1, f.gvChq.Rows.Count)
        Assert.False(f.btnDelete.Enabled)
    End Sub

    <Fact>
    Public Sub TrialCapsTheAmountAt999()
        Dim cp = Screen()
        Dim msgs = Fill(cp, "Bob", "5000")
        Assert.Contains(msgs, Function(m) m.Contains("limited to 999"))
        Assert.Equal("0", cp.UCAmount.TextBox.Text)
    End Sub

    ' 12.996 prints as 13.00, so its words say thirteen dollars, not twelve and a hundred cents.
    <Fact>
    Public Sub AmountRoundedUpToAWholeDollarIsWordedAsThatDollar()
        Dim cp = Screen()
        Fill(cp, "Bob", "12.996")
        Assert.Equal({"13.00", "Thirteen Dollar Only"}, {cp.lblAmount.Text, cp.lblAmountWord1.Text & cp.lblAmountWord2.Text})
    End Sub

    <Fact>
    Public Sub EmptyPayeeIsRefused()
        Dim cp = Screen()
        Fill(cp, "", "20")
        Dim msgs = Run(Sub() cp.btnSave.PerformClick())
        Assert.Contains("Please enter Payee.", msgs)
        Assert.Equal(0, Table("select * from IssuedChq_Voucher").Rows.Count)
    End Sub

    ' With the bank's template the preview spans the cheque's 690x350; the Print Company Name and
    ' Print Authorized Signatory boxes lie clear of it, and a click on each shows its label on the cheque.
    <Fact>
    Public Sub CompanyAndSignatoryBoxesLieClearOfThePreviewAndShowTheirLabels()
        WithDemoTemplate(Sub()
                             Dim cp = Screen()
                             Assert.Equal(New Drawing.Size(690, 350), cp.pLayout.Size)
                             For Each chk In {cp.chkCompany, cp.chkAuthPerson}
                                 Assert.False(chk.Bounds.IntersectsWith(cp.pLayout.Bounds))
                                 Assert.True(cp.RadGroupBox1.ClientRectangle.Contains(chk.Bounds))
                                 Handler(chk, "OnClick", EventArgs.Empty)
                             Next
                             Assert.True(cp.lblCompany.Visible And cp.lblAuthorizedPerson.Visible)
                         End Sub)
    End Sub

    ''' <summary>Runs action with the demo bank's shipped template where the program reads it.</summary>
    Friend Shared Sub WithDemoTemplate(action As Action)
        Dim tpl = Path.Combine(Application.StartupPath, "Cheque", "ChqTemplate", "Tpl_DBS(Demo).xml")
        Dim copied = Not File.Exists(tpl)
        Directory.CreateDirectory(Path.GetDirectoryName(tpl))
        If copied Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Cheque", "ChqTemplate", "Tpl_DBS(Demo).xml"), tpl)
        Try
            action()
        Finally
            If copied Then File.Delete(tpl)
        End Try
    End Sub

    ' Manage Cheque's reprint of 777.77 lays its words over the two lines as Cheque Printing lays
    ' them while the amount is typed into it.
    <Fact>
    Public Sub ReprintLaysTheWordsOverTwoLinesAsChequePrintingDoes()
        WithDemoTemplate(Sub()
                             Dim cp = Screen()
                             cp.ActiveControl = cp.UCAmount
                             For Each typed In {"7", "77", "777", "777.", "777.7", "777.77"}
                                 Fill(cp, "Bob", typed)
                             Next
                             Dim p As New frmEditChequePrinting
                             p.get_chqinfo(1, "DBS(Demo)", Today, "Bob", "CROSS", 777.77, 1, 1)
                             p.formLoad()
                             Assert.Equal({"Seven Hundred Seventy Seven Dollar and", " Seventy Seven Cent Only"}, {cp.lblAmountWord1.Text, cp.lblAmountWord2.Text})
                             Assert.Equal({cp.lblAmountWord1.Text, cp.lblAmountWord2.Text}, {p.pLayout.Controls("lblAmountWord1").Text, p.pLayout.Controls("lblAmountWord2").Text})
                         End Sub)
    End Sub

    ' A voucher line of the Trial over 999 is refused once, however often the screen repaints, and can be corrected.
    <Fact>
    Public Sub TrialVoucherLineOver999IsRefusedOnceAndCanBeCorrected()
        Exec("update Voucher_Setup set VoucherActive=1")
        Dim cv = VoucherScreen()
        Dim grid As DataGridView = cv.gvVoucher
        Dim typeAmount = Sub(text As String)
                             grid.Focus()
                             grid.CurrentCell = grid.Rows(0).Cells(3)
                             grid.BeginEdit(True)
                             grid.EditingControl.Text = text
                             grid.NotifyCurrentCellDirty(True)
                             grid.EndEdit()
                             For i = 1 To 10
                                 grid.Invalidate()
                                 Application.DoEvents()
                                 Threading.Thread.Sleep(30)
                             Next
                         End Sub
        Assert.Empty(Run(Sub() typeAmount("500")))
        Assert.Equal({"30 days Trial Expire. Maximum Amount that can be print limited to 999."}, Run(Sub() typeAmount("1234.5")))
        Assert.Equal("0.00", cv.lblAmount.Text)
        Assert.Empty(Run(Sub() typeAmount("500")))
        Assert.Equal("500.00", cv.lblAmount.Text)
    End Sub

    ' A cheque with a payment voucher (voucher active): two lines typed into the voucher grid, GST ticked on one.
    <Fact>
    Public Sub ChequeWithATwoLineVoucherSavesItsLinesAndTotal()
        Exec("update Voucher_Setup set VoucherActive=1, SaleText1='GST', Rate1=10, Active1=1")
        Dim cv = VoucherScreen()
        Assert.Equal("1", cv.UCVoucherNo.TextBox.Text)
        cv.rdoNew.IsChecked = True
        cv.txtPayee.Text = "Eve Lim"
        For Each line In {({"Paper", "100", "True"}), ({"Ink", "50", "False"})}
            Dim r = cv.gvVoucher.Rows.AddNew()
            cv.gvVoucher.CurrentRow = r
            r.Cells(0).Value = line(0) : r.Cells(3).Value = line(1) : r.Cells(4).Value = CBool(line(2))
            Run(Sub() Handler(cv, "gvVoucher_CellValueChanged", cv.gvVoucher, Activator.CreateInstance(GetType(Telerik.WinControls.UI.GridViewCellEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Object() {cv.gvVoucher, r.Index, 3}, Nothing)))
        Next
        Dim msgs = Run(Sub() cv.btnSave.PerformClick())
        Assert.Contains(msgs, Function(m) m.Contains("saved successfully"))
        Dim chq = Table("select c.IssuedID, c.VoucherNo, c.ChequeNumber, c.Amount, p.Name from IssuedChq_Voucher c join Customer_Payee p on p.ID=c.PayeeID")
        Assert.Equal(1, chq.Rows.Count)
        Assert.Equal({"1", "1", "160", "Eve Lim"}, {chq.Rows(0)("VoucherNo").ToString, chq.Rows(0)("ChequeNumber").ToString, chq.Rows(0)("Amount").ToString, CStr(chq.Rows(0)("Name"))})
        Dim lines = Table("select Description, Amount, Tax1 from VoucherDetail where IssuedID=" & chq.Rows(0)("IssuedID").ToString & " order by DetailID")
        Assert.Equal({"Paper", "Ink"}, lines.Rows.Cast(Of DataRow).Select(Function(l) CStr(l("Description"))).ToArray)
        Assert.Equal(160.0, lines.Rows.Cast(Of DataRow).Sum(Function(l) CDbl(l("Amount")) + CDbl(l("Tax1"))))
    End Sub

    ' Voucher Item: the picker lists the company's saved items; the ticked one comes into the voucher grid.
    <Fact>
    Public Sub VoucherItemPicksASavedItemIntoTheVoucher()
        Exec("update Voucher_Setup set VoucherActive=1")
        Exec("insert into Voucher_Items (ItemCompID, Item, ACCat, ACCode, Amount) values (1, 'Rent', 0, 0, 800), (1, 'Phone', 0, 0, 45.5), (2, 'Other Co item', 0, 0, 1)")
        Dim cv = VoucherScreen()
        Dim listed As String() = Nothing
        Run(Sub() cv.btnVItem.PerformClick(),
            Sub(f)
                Dim picker = CType(f, FrmVoucherItem)
                listed = picker.gvItem.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("colItem").Value)).ToArray()
                picker.gvItem.Rows(1).Cells("colPick").Value = True
                picker.btnOK.PerformClick()
            End Sub)
        Assert.Equal({"Rent", "Phone"}, listed)
        Assert.Equal(1, cv.gvVoucher.Rows.Count)
        Assert.Equal("Phone", CStr(cv.gvVoucher.Rows(0).Cells(0).Value))
        Assert.Equal(45.5, CDbl(cv.gvVoucher.Rows(0).Cells(3).Value))
    End Sub

    ' Two items picked into the voucher: each line's amount is shown as a number, so the cheque saves both lines.
    <Fact>
    Public Sub TwoPickedVoucherItemsAreSavedWithBothLines()
        Exec("update Voucher_Setup set VoucherActive=1")
        Exec("insert into Voucher_Items (ItemCompID, Item, ACCat, ACCode, Amount) values (1, 'Rent', 0, 0, 800), (1, 'Phone', 0, 0, 45.5)")
        Dim cv = VoucherScreen()
        Run(Sub() cv.btnVItem.PerformClick(),
            Sub(f)
                Dim picker = CType(f, FrmVoucherItem)
                picker.gvItem.Rows(0).Cells("colPick").Value = True
                picker.gvItem.Rows(1).Cells("colPick").Value = True
                picker.btnOK.PerformClick()
            End Sub)
        Application.DoEvents()
        cv.rdoNew.IsChecked = True
        cv.txtPayee.Text = "Eve Lim"
        Assert.Contains(Run(Sub() cv.btnSave.PerformClick()), Function(m) m.Contains("saved successfully"))
        Assert.Equal({"Rent 800", "Phone 45.5"}, Table("select Description, Amount from VoucherDetail order by DetailID").Rows.Cast(Of DataRow).Select(Function(l) l(0).ToString & " " & CDbl(l(1)).ToString).ToArray)
    End Sub

    ' A new payee typed for a voucher cheque that is refused (a line without amount) is not kept, so the corrected
    ' cheque is saved for that payee.
    <Fact>
    Public Sub NewPayeeOfARefusedVoucherChequeIsSavedWithTheCorrectedOne()
        Exec("update Voucher_Setup set VoucherActive=1")
        Dim cv = VoucherScreen()
        cv.rdoNew.IsChecked = True
        cv.txtPayee.Text = "Eve Lim"
        Dim r = cv.gvVoucher.Rows.AddNew()
        cv.gvVoucher.CurrentRow = r
        r.Cells(0).Value = "Paper" : r.Cells(3).Value = ""
        Assert.Equal({"Amout cannot be empty."}, Run(Sub() cv.btnSave.PerformClick()))
        Assert.Equal(0, Table("select * from Customer_Payee where Name='Eve Lim'").Rows.Count)
        r.Cells(3).Value = "20"
        Assert.Contains(Run(Sub() cv.btnSave.PerformClick()), Function(m) m.Contains("saved successfully"))
        Assert.Equal("Eve Lim", CStr(Table("select p.Name from IssuedChq_Voucher c join Customer_Payee p on p.ID=c.PayeeID").Rows(0)(0)))
    End Sub

    ' A picked voucher item counts as a typed line: its total and GST, the cheque's amount and words.
    <Fact>
    Public Sub PickedVoucherItemCountsInTheTotalTaxAmountAndWords()
        Exec("update Voucher_Setup set VoucherActive=1, SaleText1='GST', Rate1=10, Active1=1")
        Exec("insert into Voucher_Items (ItemCompID, Item, ACCat, ACCode, Amount) values (1, 'Rent', 0, 0, 800)")
        Dim cv = VoucherScreenWithFirstItem()
        cv.gvVoucher.Rows(0).Cells(4).Value = True
        Assert.Equal({"880.00", "80.00"}, {CStr(cv.gvVoucher.Rows(0).Cells(7).Value), CStr(cv.gvVoucher.Rows(0).Cells(8).Value)})
        Assert.Equal("880.00", cv.lblAmount.Text)
        Assert.Equal("Eight Hundred Eighty Dollar Only", cv.lblAmountWord1.Text)
    End Sub

    ' A line of the Trial over 999 typed into the new row (its description, then its amount) is refused once, when the row
    ' is added as the user moves on.
    <Fact>
    Public Sub TrialVoucherLineTypedIntoTheNewRowIsRefusedOnce()
        Exec("update Voucher_Setup set VoucherActive=1")
        Dim cv = VoucherScreen()
        Dim grid As DataGridView = cv.gvVoucher
        Dim msgs = Run(Sub()
                           grid.Focus()
                           grid.CurrentCell = grid.Rows(0).Cells(0)
                           grid.BeginEdit(True)
                           grid.EditingControl.Text = "Rent"
                           grid.NotifyCurrentCellDirty(True)
                           grid.CurrentCell = grid.Rows(0).Cells(3)
                           VoucherTests.TypeInto(grid, 0, 3, "1234.5")
                           grid.CurrentCell = grid.Rows(1).Cells(0)
                           Application.DoEvents()
                       End Sub)
        Assert.Equal({"30 days Trial Expire. Maximum Amount that can be print limited to 999."}, msgs)
        Assert.Equal(1, cv.gvVoucher.Rows.Count)
    End Sub
    ' A voucher item saved without a category shows A/C Cat and A/C Code 0, in neither list: each opened and left with no
    ' pick keeps its 0 and lets the grid move on, and a real pick of a category and a code is stored with the voucher.
    <Fact>
    Public Sub VoucherComboOpenedOnAValueNotInItsListIsLeftKeepingIt()
        Exec("update Voucher_Setup set VoucherActive=1")
        Exec("insert into ACCategory (CatName) values ('Office')")
        Exec("insert into ACCode (CatID, AcctCode) values (1, 'C100')")
        Exec("insert into Voucher_Items (ItemCompID, Item, ACCat, ACCode, Amount) values (1, 'Paper', 0, 0, 20)")
        Dim cv = VoucherScreenWithFirstItem()
        Dim grid As DataGridView = cv.gvVoucher
        Dim leave = Sub(column As Integer, pick As Integer)
                        grid.Focus()
                        grid.CurrentCell = grid.Rows(0).Cells(column)
                        grid.BeginEdit(True)
                        CType(grid.EditingControl, ComboBox).SelectedIndex = pick
                        grid.CurrentCell = grid.Rows(0).Cells(3)
                        Application.DoEvents()
                    End Sub
        For Each column In {1, 2}
            leave(column, -1)
            Assert.Equal({"3", "0"}, {grid.CurrentCell.ColumnIndex.ToString, grid.Rows(0).Cells(column).Value.ToString})
        Next
        leave(1, 0) : leave(2, 0)
        cv.rdoNew.IsChecked = True
        cv.txtPayee.Text = "Eve Lim"
        Assert.Contains(Run(Sub() cv.btnSave.PerformClick()), Function(m) m.Contains("saved successfully"))
        Assert.Equal("Paper 1 20", String.Join(" ", Table("select Description, AcctCode, Amount from VoucherDetail").Rows(0).ItemArray))
    End Sub
End Class
