Namespace ValmeRex
''' <summary>
''' Adds an account of the current company to a bank (AccountID 0) or edits the account whose
''' AccountID the caller sets. A new account starts with its "Default Book" of cheques, the units
''' and currency of the bank's country filled in.
''' </summary>
Public Class frmAddEditAccount
    ''' <summary>
    ''' Each save refills every field of oAccount from the form before it is inserted or updated, so
    ''' no value from an earlier click carries over.
    ''' </summary>
    Dim oBLAccount As New BL.clsAccount
    Dim oBLCountry As New BL.clsCountry
    Dim oBLChqBook As New BL.clsChequeBook
    Dim oAccount As New Modal.clsAccount
    ''' <summary>
    ''' The caller sets AccountID, BankCode and CountryCode before showing the form. Load reads
    ''' them, and CountryCode is used only when AccountID is 0, to fill in the currency fields.
    ''' </summary>
    Public AccountID As Integer
    Public BankCode As String
    Public CountryCode As Integer

    Private Sub frmAddEditAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only text boxes placed directly on the form are blanked; boxes inside a container
            ' are not reached by this loop.
            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is Telerik.WinControls.UI.RadTextBox Then ctl.Text = ""
            Next
            txtBankCode.Text = BankCode
            txtBankCode.ReadOnly = True
            rdoActive.Checked = True
            If AccountID > 0 Then
                ' The account number stays as it is; the caller opens it for a new account only.
                txtAcctNumber.ReadOnly = True
                ' If no row matches, the fields stay blank and a save still updates this
                ' AccountID.
                Dim dt As DataTable = oBLAccount.SelectByAcctID(AccountID)
                If dt.Rows.Count > 0 Then
                    Dim dr As DataRow = dt.Rows(0)
                    txtAcctNumber.Text = dr("AccountNumber").ToString
                    txtAuthorizedPerson.Text = dr("AuthorizedPerson").ToString
                    txtCurrencyCode.Text = dr("CurrencyCode").ToString
                    txtMainUnit.Text = dr("MainUnit").ToString
                    txtFractionUnit.Text = dr("FractionUnit").ToString
                    txtOpeningBalance.Text = dr("OpeningBalance").ToString
                    txtStartChqNo.Text = dr("StartChequeNo").ToString
                    txtEndChqNo.Text = dr("EndChequeNo").ToString
                    ' The Active radio button was already checked above, so only an inactive
                    ' account needs to change the selection.
                    rdoDeactive.Checked = Not CBool(dr("Active"))
                End If
            Else
                ' The full country list is filtered in memory. For example, CountryCode 5 gives
                ' the filter "CountryCode=5", and no match leaves the three currency boxes empty.
                Dim dr As DataRow() = oBLCountry.SelectAll().Select("CountryCode=" & CountryCode)
                If dr.Length > 0 Then
                    txtCurrencyCode.Text = dr(0)("CurrencyCode").ToString
                    txtMainUnit.Text = dr(0)("MainUnit").ToString
                    txtFractionUnit.Text = dr(0)("FractionUnit").ToString
                End If
                txtOpeningBalance.Text = "0"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The account number is needed; the balance and cheque numbers, where given, must be numbers,
    ''' the last cheque not before the first.
    ''' </summary>
    Private Function Check_Null() As Boolean
        ' n1 and n2 start at 0, and a failed TryParse also leaves 0, so an empty cheque box counts
        ' as 0 in the range test.
        Dim d As Double
        Dim n1, n2 As Integer
        If txtAcctNumber.Text.Trim = "" Then
            MessageBox.Show("Please enter Account Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAcctNumber.Focus()
            Return False
        ElseIf txtOpeningBalance.Text <> "" And Not Double.TryParse(txtOpeningBalance.Text, d) Then
            MessageBox.Show("Please enter Opening Balance.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtOpeningBalance.Focus()
            Return False
        ElseIf (txtStartChqNo.Text <> "" And Not Integer.TryParse(txtStartChqNo.Text, n1)) Or (txtEndChqNo.Text <> "" And Not Integer.TryParse(txtEndChqNo.Text, n2)) Or n2 < n1 Then
            MessageBox.Show("Please enter valid Cheque Numbers.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtStartChqNo.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If Check_Null() = False Then Exit Sub
            With oAccount
                .AccountNumber = txtAcctNumber.Text.Trim
                .AuthorizedPerson = txtAuthorizedPerson.Text.Trim
                .BankCode = BankCode
                .CompID = CompID
                .CurrencyCode = txtCurrencyCode.Text.Trim
                .OpeningBalance = Val(txtOpeningBalance.Text)
                .MainUnit = txtMainUnit.Text.Trim
                .FractionUnit = txtFractionUnit.Text.Trim
                .Active = rdoActive.Checked
                .StartChequeNo = CInt(Val(txtStartChqNo.Text))
                .EndChequeNo = CInt(Val(txtEndChqNo.Text))
                ' The count is inclusive: start 101 and end 150 give 50 cheques. An end number of
                ' 0 or blank gives 0, whatever the start is.
                .NumberofCheque = If(.EndChequeNo > 0, .EndChequeNo - .StartChequeNo + 1, 0)
            End With
            If AccountID = 0 Then
                Dim dtAccount As DataTable = oBLAccount.SelectAllbyCompID(CompID)
                ' The duplicate check covers this company's accounts with the same bank code and
                ' account number. Quotes are doubled for the filter expression, so O'Neil becomes
                ' 'O''Neil'.
                If dtAccount.Select("BankCode='" & BankCode.Replace("'", "''") & "' and AccountNumber='" & oAccount.AccountNumber.Replace("'", "''") & "'").Length > 0 Then
                    MessageBox.Show("Account Number already exist in database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                oBLAccount.DBInsert(oAccount)
                ' As the new company wizard does: the new account (highest AccountID) gets its
                ' first cheque book.
                Dim oChqBook As New Modal.clsChequeBook
                ' The filter returns the row or rows holding the largest AccountID over all
                ' accounts. The first column of the first row is read as the ID.
                oChqBook.AccountID = CInt(oBLAccount.SelectAllAcct().Select("AccountID=Max(AccountID)")(0)(0))
                oChqBook.BookName = "Default Book"
                ' The book copies the account's cheque range, so an account with no end number
                ' gets a book of 0 cheques.
                oChqBook.NoofCheque = oAccount.NumberofCheque
                oChqBook.StartNo = oAccount.StartChequeNo
                oChqBook.EndNo = oAccount.EndChequeNo
                oChqBook.Complete = False
                oBLChqBook.DBInsert(oChqBook)
            Else
                ' The account number goes into the update unchanged, because its box is read-only
                ' in edit mode.
                oBLAccount.DBUpdate(AccountID, oAccount)
            End If
            MessageBox.Show("Account information has been saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The main window's tree is rebuilt only after a successful save, so it shows the new
            ' or changed account.
            FrmMainForm.add_nodes()
            Me.Close()
        Catch ex As Exception
            ' Any failure, including one from the database, is shown to the user and leaves the
            ' form open with its input intact.
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
