Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class ControlsTests
    ''' <summary>Types each key into the control's box as the box would: a key left unhandled goes in.</summary>
    Private Shared Function TypeKeys(ctl As UserControl, keys As String) As String
        ' The control must hold a child named "TextBox". Key presses go to that inner box, not to
        ' the user control itself.
        Dim box As TextBox = CType(ctl.Controls("TextBox"), TextBox)
        ' OnKeyPress is protected on Control, so it is reached through reflection. Invoking it on
        ' the box raises the box's KeyPress event, which runs whatever handlers the control
        ' attached to its box.
        Dim onKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each c As Char In keys
            Dim e As New KeyPressEventArgs(c)
            onKeyPress.Invoke(box, New Object() {e})
            ' A handler that refuses a key sets Handled, and only characters left unrefused are
            ' appended. With "12a.5", refusing the letter leaves "12.5".
            If Not e.Handled Then box.AppendText(c)
        Next
        ' The whole box text is returned, so any text already in the box is part of the result.
        Return box.Text
    End Function

    <Fact>
    Public Sub NumericControlRefusesALetterAndKeepsANumber()
        Assert.Equal("12.5", TypeKeys(New ValmeRex.NumericControl(), "12a.5"))
    End Sub

    <Fact>
    Public Sub NumericControlRaisesTheBoxKeysAsItsOwn()
        Dim ctl As New ValmeRex.NumericControl()
        Dim seen As String = ""
        ' The handler sits on the user control, not on its box. Every character collected here
        ' therefore shows the control re-raising the box's key presses, the carriage return
        ' included.
        AddHandler ctl.KeyPress, Sub(s, e) seen &= e.KeyChar
        TypeKeys(ctl, "7" & ControlChars.Cr)
        Assert.Equal("7" & ControlChars.Cr, seen)
    End Sub

    <Fact>
    Public Sub PhoneFaxControlKeepsPhoneSignsAndRefusesLetters()
        ' Plus sign, spaces, parentheses, digits and hyphen all stay; only the trailing letter is
        ' dropped.
        Assert.Equal("+65 (1) 2-3", TypeKeys(New ValmeRex.PhoneFaxControl(), "+65 (1) 2-3x"))
    End Sub

    <Fact>
    Public Sub CheckBoxHeaderCellTicksEveryRowThenClearsThem()
        Dim grid As New DataGridView()
        ' Setting this header cell is what ties the tick-all behaviour to the first column.
        Dim col As New DataGridViewCheckBoxColumn() With {.HeaderCell = New ValmeRex.CheckBoxHeaderCell()}
        grid.Columns.Add(col)
        grid.Columns.Add("Name", "Name")
        grid.Rows.Add(False, "a")
        grid.Rows.Add(True, "b")
        Dim click As MethodInfo = GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Column 0 with row index -1 is the header of the checkbox column. The first click meets
        ' one unticked row and one ticked row and must tick both.
        Dim e As New DataGridViewCellMouseEventArgs(0, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        click.Invoke(grid, New Object() {e})
        Assert.True(CBool(grid.Rows(0).Cells(0).Value) And CBool(grid.Rows(1).Cells(0).Value))
        ' A second click on the same header, now with every row ticked, is expected to clear them
        ' all.
        click.Invoke(grid, New Object() {e})
        Assert.False(CBool(grid.Rows(0).Cells(0).Value) Or CBool(grid.Rows(1).Cells(0).Value))
    End Sub

    <Fact>
    Public Sub ToolTipTextBoxWidenedKeepsItsLightbulbAtTheRightEdge()
        Dim box As New eldenia.Controls.iToolTip.ToolTipTextBox()
        box.Width = 300
        ' The "help" child is expected to follow the new width, its right edge landing at 300.
        Assert.Equal(300, box.Controls("help").Right)
    End Sub
End Class

''' <summary>
''' Tests in the Database collection run one at a time, because each one repoints the shared
''' connection string at its own database copy.
''' </summary>
<Collection("Database")>
Public Class BIChequeTests
    Inherits DatabaseTest

    ''' <summary>
    ''' Payee 1 and both dates set to today are fixed; only company, account, book, number, amount
    ''' and cheque status vary.
    ''' </summary>
    Private Shared Function Cheque(ByVal CompID As Integer, ByVal AccountID As Integer, ByVal BookID As Integer, ByVal No As Integer, ByVal Amount As Double, ByVal Status As String) As Modal.clsIssuedChq_Vou
        Return New Modal.clsIssuedChq_Vou With {.CompID = CompID, .AccountID = AccountID, .ChequeBookID = BookID, .PayeeID = 1, .ChequeNumber = No,
            .ChequeDate = Today, .IssuedDate = Today, .Amount = Amount, .ChequeStatus = Status, .Status = "Normal", .ReconStatus = "NOT CLEAR"}
    End Function

    <Fact>
    Public Sub BIChequeShowsTheAccountsIssuedTotal()
        Dim CompID As Integer = NewCompany("Acme"), AccountID As Integer = NewAccount(CompID, "111"), other As Integer = NewAccount(CompID, "222")
        Dim oBLBook As New BL.clsChequeBook
        oBLBook.DBInsert(New Modal.clsChequeBook With {.AccountID = AccountID, .BookName = "Default Book", .StartNo = 100, .EndNo = 109, .NoofCheque = 10})
        Dim BookID As Integer = oBLBook.SelectMaxChqBookNumber(AccountID)
        Dim oBLIssued As New BL.clsIssuedChq_Voucher
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, BookID, 100, 250.5, "PRINTED"))
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, BookID, 101, 100, "SAVE"))
        oBLIssued.DBInsertCheque(Cheque(CompID, AccountID, BookID, 102, 999, "CANCEL"))
        oBLIssued.DBInsertCheque(Cheque(CompID, other, BookID, 103, 5000, "PRINTED"))

        Dim bi As New ValmeRex.BICheque()
        ' Worked total: the PRINTED 250.50 and SAVE 100 cheques give 2 issued and 350.50. The
        ' CANCEL cheque counts only as cancelled, and the other account's cheque is ignored.
        ' Numbers 100 to 102 used from a ten-cheque book leave 7.
        bi.get_accountinfo(AccountID, BookID.ToString)
        ' The account label is the account number followed by its bank code in parentheses.
        Assert.Equal("111 (B1)", bi.Controls("lblAccount").Text)
        Assert.Equal("2", bi.Controls("lblIssued").Text)
        Assert.Equal("CAD 350.50", bi.Controls("lblTotal").Text)
        Assert.Equal("1", bi.Controls("lblCancelled").Text)
        Assert.Equal("7", bi.Controls("lblLeft").Text)
    End Sub

    <Fact>
    Public Sub BIChequeOfAnAccountWithoutABookLeavesTheBookLinesEmpty()
        Dim CompID As Integer = NewCompany("Acme"), AccountID As Integer = NewAccount(CompID, "111")
        Dim bi As New ValmeRex.BICheque()
        ' Book ID 0 stands for no book. The account label and a zero total in the account's
        ' currency are still filled in.
        bi.get_accountinfo(AccountID, 0)
        Assert.Equal("111 (B1)", bi.Controls("lblAccount").Text)
        Assert.Equal("", bi.Controls("lblChequeBook").Text)
        Assert.Equal("", bi.Controls("lblLeft").Text)
        Assert.Equal("CAD 0.00", bi.Controls("lblTotal").Text)
    End Sub
End Class
