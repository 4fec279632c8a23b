Namespace ValmeRex
''' <summary>
''' Adds the next cheque book of an account when the current one is used up. The caller passes
''' the account through getAccountID before ShowDialog and reads FlagOK afterwards: True when a
''' book was saved. The new book starts after the last number of the account's latest book.
''' </summary>
Public Class frmAddNewChqBook
    Dim oBLChqBook As New BL.clsChequeBook
    Dim AccountID As Integer
    Public FlagOK As Boolean

    Public Sub getAccountID(ByVal pAccountID As Integer)
        AccountID = pAccountID
    End Sub

    Private Sub frmAddNewChqBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FlagOK = False
            txtEndNo.ReadOnly = True
            Dim dt As DataTable = oBLChqBook.SelectByChqBookID(oBLChqBook.SelectMaxChqBookNumber(AccountID))
            If dt.Rows.Count > 0 Then
                txtStartNo.Text = (CInt(dt.Rows(0)("EndNo")) + 1).ToString
                txtNoofCheque.Text = dt.Rows(0)("NoofCheque").ToString
            End If
            txtBookName.Text = "Book " & Date.Today.ToString("yyyy-MM-dd")
            set_EndNo()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The callers make this dialog with New and never dispose it. Under Mono its finalizer would
    ''' detach it from its owner (the main window) off the UI thread, where laying out the main
    ''' window fails and ends the program; so it is detached here, as it closes.
    ''' </summary>
    Private Sub frmAddNewChqBook_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Owner = Nothing
    End Sub

    Private Sub set_EndNo()
        Dim startNo, count As Integer
        If Integer.TryParse(txtStartNo.Text, startNo) And Integer.TryParse(txtNoofCheque.Text, count) AndAlso count > 0 Then
            txtEndNo.Text = (startNo + count - 1).ToString
        Else
            txtEndNo.Text = ""
        End If
    End Sub

    Private Sub txtStartNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartNo.TextChanged, txtNoofCheque.TextChanged
        set_EndNo()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If txtBookName.Text.Trim = "" Then
                MessageBox.Show("Please enter Book Name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBookName.Focus()
                Exit Sub
            ElseIf txtEndNo.Text = "" Then
                MessageBox.Show("Please enter Start Cheque No. and No. of Cheques.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtStartNo.Focus()
                Exit Sub
            End If
            Dim oChqBook As New Modal.clsChequeBook
            oChqBook.AccountID = AccountID
            oChqBook.BookName = txtBookName.Text.Trim
            oChqBook.StartNo = CInt(txtStartNo.Text)
            oChqBook.NoofCheque = CInt(txtNoofCheque.Text)
            oChqBook.EndNo = CInt(txtEndNo.Text)
            oChqBook.Complete = False
            oBLChqBook.DBInsert(oChqBook)
            FlagOK = True
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
