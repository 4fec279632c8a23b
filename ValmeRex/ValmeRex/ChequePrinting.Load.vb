Imports System.Data
Imports System.Windows.Forms

Namespace ValmeRex
''' <summary>
''' The members of the cheque printing screen that its other parts call: the account it works on
''' (set by the main window before the screen is docked), its load, the account's units and the
''' payee list.
''' </summary>
Partial Public Class ChequePrinting

    Dim AmtFormatID As Integer

    ''' <summary>
    ''' Both values are only stored and nothing is loaded here, so a new account takes effect only
    ''' when ChequePrinting_Load runs again, for example from the Enter handler.
    ''' </summary>
    Public Sub GetBankAccount(ByVal bankcode As String, ByVal acctID As Integer)
        Me.BankCode = bankcode
        AccountID = acctID
    End Sub

    ''' <summary>
    ''' Any exception in these steps ends the load silently. Later steps such as get_ChqNumber,
    ''' setup_cheque and btn_Disable are then skipped.
    ''' </summary>
    Private Sub ChequePrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)

            lblM3.Visible = False
            lblY3.Visible = False
            lblY4.Visible = False
            date_format = ""

            clear_data()
            get_accountinfo()
            add_payee()

            dtChqBook.Clear()
            dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
            ddlChequeBook.DataSource = dtChqBook
            ddlChequeBook.DisplayMember = "BookName"
            ddlChequeBook.ValueMember = "CheqBookID"
            ' With no cheque books, cheque number entry is turned off and the user may add a book
            ' at once.
            If dtChqBook.Rows.Count = 0 Then
                UCChequeNo.TextBox.Enabled = False
                If MessageBox.Show("Now your Cheque Book is completed." + vbNewLine + "Click 'YES', if you want to add new cheque book or Clike 'NO' if you want to add later.", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim frmNewChqBook As New frmAddNewChqBook
                    frmNewChqBook.getAccountID(AccountID)
                    frmNewChqBook.ShowDialog()
                    ' The list is reloaded only when the dialog sets FlagOK. Rebinding DataSource
                    ' keeps the DisplayMember and ValueMember set above.
                    If frmNewChqBook.FlagOK = True Then
                        dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                        ddlChequeBook.DataSource = dtChqBook
                    End If
                End If
            End If
            get_ChqNumber()

            setup_cheque()
            btn_Disable()
            lblACPay.Text = "NOT NEGOTIABLE" + vbNewLine + "A/C PAYEE ONLY"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub get_accountinfo()
        Try
            dtAccount.Clear()
            dtAccount = oBLAccount.SelectByAcctID(AccountID)
            ' Row 0 is read without checking the row count. An account ID with no row throws, and
            ' the empty Catch leaves MainUnit, FractionUnit, showBefore and the company label as
            ' they were.
            MainUnit = dtAccount.Rows(0)("MainUnit")
            FractionUnit = dtAccount.Rows(0)("FractionUnit")
            showBefore = dtAccount.Rows(0)("ShowBefore")
            lblCompany.Text = Company
        Catch ex As Exception
        End Try
    End Sub

    Private Sub add_payee()
        Try
            dtPayee.Clear()
            dtPayee = oBLPayee.Payee_SelectByCompID(CompID)
            ddlPayee.DataSource = dtPayee
            ddlPayee.DisplayMember = "Name"
            ddlPayee.ValueMember = "ID"
            ' Setting Text after binding shows the placeholder. It must match the exact string
            ' that the tutorial handlers compare with, or they would take it for a chosen payee.
            ddlPayee.Text = "SELECT ....."
            payeeIndex = ""
            If StarPayee = True Then
                lblRecipient.Text = "*** Recipient ***"
            Else
                lblRecipient.Text = "Recipient"
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
