Imports BL

Namespace ValmeRex
''' <summary>
''' The account statistics panel the main window docks into SplitPanel3 when an account is
''' clicked: the account, its cheque book and what has been issued from that book.
''' </summary>
Public Class BICheque
    Dim oBLAccount As New BL.clsAccount
    Dim oBLChequeBook As New BL.clsChequeBook
    Dim oBLIssued As New BL.clsIssuedChq_Voucher

    ''' <summary>
    ''' Fills the labels for one account and cheque book. A row counts as cancelled when its
    ''' ChequeStatus is CANCEL or its Status is Cancelled; the other rows make up the issued count
    ''' and amount. Every issued or cancelled number is gone from the book, so both lower the
    ''' cheques left. A cheque book id of 0 (an account without a book) leaves the book lines empty.
    ''' </summary>
    Public Sub get_accountinfo(ByVal AccountID As Integer, ByVal ChequeBookID As Integer)
        Try
            Dim currency As String = ""
            Dim dtAccount As DataTable = oBLAccount.SelectByAcctID(AccountID)
            If dtAccount.Rows.Count > 0 Then
                lblAccount.Text = dtAccount.Rows(0)("AccountNumber").ToString & " (" & dtAccount.Rows(0)("BankCode").ToString & ")"
                currency = dtAccount.Rows(0)("CurrencyCode").ToString
            End If

            Dim leaves As Integer = -1
            Dim dtBook As DataTable = oBLChequeBook.SelectByChqBookID(ChequeBookID)
            If dtBook.Rows.Count > 0 Then
                lblChequeBook.Text = dtBook.Rows(0)("BookName").ToString & " (" & dtBook.Rows(0)("StartNo").ToString & " - " & dtBook.Rows(0)("EndNo").ToString & ")"
                leaves = Val(dtBook.Rows(0)("EndNo").ToString) - Val(dtBook.Rows(0)("StartNo").ToString) + 1
            End If

            Dim issued As Integer = 0
            Dim cancelled As Integer = 0
            Dim total As Double = 0
            Dim dtIssued As DataTable = oBLIssued.BI_SelectbyAcctID(AccountID, ChequeBookID)
            For Each dr As DataRow In dtIssued.Rows
                If dr("ChequeStatus").ToString = "CANCEL" Or dr("Status").ToString = "Cancelled" Then
                    cancelled = cancelled + 1
                Else
                    issued = issued + 1
                    total = total + Val(dr("Amount").ToString)
                End If
            Next
            lblIssued.Text = issued.ToString
            lblTotal.Text = (currency & " " & Format(total, "#,##0.00")).Trim
            lblCancelled.Text = cancelled.ToString
            If leaves >= 0 Then
                lblLeft.Text = (leaves - dtIssued.Rows.Count).ToString
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
