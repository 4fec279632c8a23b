Imports Telerik.WinControls.UI

Namespace ValmeRex
''' <summary>
''' Edit Deposit: lists the company's deposits of a date range in a grid (columns 0 ID, 1 bank, 2 type,
''' 3 payer, 4 description, 5 amount, 6 date, 7 receipt number) and saves the edited rows. The receipt
''' number and the reconciliation of a deposit stay as they are.
''' </summary>
Public Class frmEditDepositDetail
    Dim oBLAccount As New BL.clsAccount
    Dim oBLDepositType As New BL.clsDepositType
    Dim oBLCustomer As New BL.clsCustomer_Payee
    Dim oBLDeposit As New BL.clsDepositDetail
    ''' <summary>
    ''' Reused for each saved row. Every property below is overwritten per row, and no receipt
    ''' fields are set on it.
    ''' </summary>
    Dim oDeposit As New Modal.clsDepositDetail

    Dim dtAccount As New DataTable
    ''' <summary>
    ''' Combo source built from dtAccount. It displays bank code and account number joined by a
    ''' dash, for example B1-1234, and stores the AccountID as the value.
    ''' </summary>
    Dim dtBankAcct As New DataTable
    Dim dtDeposit As New DataTable
    ''' <summary>The rows the user changed, by DepositID.</summary>
    Dim changed As New List(Of Integer)

    ''' <summary>
    ''' The order in which these columns are added fixes the cell indexes 0 to 7 used by search,
    ''' change tracking and update.
    ''' </summary>
    Dim colID As New GridViewTextBoxColumn("DepositID")
    Dim colBank As New GridViewComboBoxColumn("Bank Account")
    Dim colDepositType As New GridViewComboBoxColumn("Deposit Type")
    Dim colCustomer As New GridViewComboBoxColumn("Received From")
    Dim colDescription As New GridViewTextBoxColumn("Description")
    Dim colAmount As New GridViewTextBoxColumn("Amount")
    Dim colDate As New GridViewDateTimeColumn("Deposit Date")
    Dim colReceipt As New GridViewTextBoxColumn("Receipt No")

    Private Sub frmEditDepositDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtBankAcct.Columns.Clear()
            dtBankAcct.Columns.Add("BankAccount")
            dtBankAcct.Columns.Add("AccountID", GetType(Integer))
            ' Company 0 sees every active account; any other company sees only its own.
            If CompID = 0 Then
                dtAccount = oBLAccount.SelectActive
            Else
                dtAccount = oBLAccount.SelectByCompID(CompID)
            End If
            For i As Integer = 0 To dtAccount.Rows.Count - 1
                dtBankAcct.Rows.Add(dtAccount.Rows(i)("BankCode").ToString & "-" & dtAccount.Rows(i)("AccountNumber").ToString, dtAccount.Rows(i)("AccountID"))
            Next
            colBank.DataSource = dtBankAcct
            colBank.DisplayMember = "BankAccount"
            colBank.ValueMember = "AccountID"
            colDepositType.DataSource = oBLDepositType.SelectAll
            colDepositType.DisplayMember = "DepositName"
            colDepositType.ValueMember = "DepositTypeID"
            ' Lists the same customers the Edit Customer screen offers for this company.
            colCustomer.DataSource = oBLCustomer.Cust_SelectByCompID(CompID)
            colCustomer.DisplayMember = "Name"
            colCustomer.ValueMember = "ID"
            ' Shows and edits dates as day/month/year regardless of the machine's culture.
            colDate.FormatString = "{0:dd/MM/yyyy}"
            colDate.Format = DateTimePickerFormat.Custom
            colDate.CustomFormat = "dd/MM/yyyy"
            ' Hidden, but still read: change tracking and saving take the DepositID from cell 0.
            colID.IsVisible = False
            colReceipt.ReadOnly = True

            gvDeposit.Columns.Add(colID)
            gvDeposit.Columns.Add(colBank)
            gvDeposit.Columns.Add(colDepositType)
            gvDeposit.Columns.Add(colCustomer)
            gvDeposit.Columns.Add(colDescription)
            gvDeposit.Columns.Add(colAmount)
            gvDeposit.Columns.Add(colDate)
            gvDeposit.Columns.Add(colReceipt)

            ' The default range runs from the first of the current month to today.
            dtFromDate.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
            dtToDate.Value = Date.Today
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Only the date parts are compared, so equal days pass.
        If dtFromDate.Value.Date > dtToDate.Value.Date Then
            MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            ' Clearing the grid drops any unsaved edits from the previous search.
            gvDeposit.Rows.Clear()
            dtDeposit = oBLDeposit.SelectByCompDate(dtFromDate.Value.Date, dtToDate.Value.Date, CompID)
            For Each row As DataRow In dtDeposit.Rows
                Dim r = gvDeposit.Rows.AddNew()
                r.Cells(0).Value = row("DepositID")
                r.Cells(1).Value = CInt(row("AccountID"))
                ' A null type or payer becomes an empty combo. Such a row passes display but is
                ' rejected at save if it was edited.
                r.Cells(2).Value = If(IsDBNull(row("DepositTypeID")), Nothing, CInt(row("DepositTypeID")))
                r.Cells(3).Value = If(IsDBNull(row("PayeeID")), Nothing, CInt(row("PayeeID")))
                r.Cells(4).Value = row("Description").ToString
                ' Amount becomes text with two decimals, for example 1500 shows as 1500.00. Saving
                ' parses it back with IsNumeric and CDec.
                r.Cells(5).Value = CDec(row("Amount")).ToString("##0.00")
                r.Cells(6).Value = CDate(row("DepositDate"))
                r.Cells(7).Value = row("ReceiptNo").ToString & "/" & row("ReceiptYear").ToString
            Next
            ' Cleared after filling, so no value set while rows were added counts as a user edit.
            changed.Clear()
            ' No row is left current after the reload.
            gvDeposit.CurrentRow = Nothing
            If dtDeposit.Rows.Count = 0 Then
                MessageBox.Show("There is no deposit in this date range.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gvDeposit_CellValueChanged(ByVal sender As Object, ByVal e As GridViewCellEventArgs) Handles gvDeposit.CellValueChanged
        If e.Row Is Nothing Then Exit Sub
        Dim id As Integer = CInt(e.Row.Cells(0).Value)
        ' Each DepositID is recorded once, however many of its cells change.
        If Not changed.Contains(id) Then changed.Add(id)
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' Nothing is recorded, so nothing is written.
            If changed.Count = 0 Then
                MessageBox.Show("There is no data to save.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A first pass checks every changed row before any save, so one invalid row stops all
            ' writes.
            For Each row In gvDeposit.Rows
                If Not changed.Contains(CInt(row.Cells(0).Value)) Then Continue For
                ' Rejects an empty bank, type or payer combo, a blank description, a non-numeric
                ' amount or an unparseable date.
                If row.Cells(1).Value Is Nothing OrElse row.Cells(2).Value Is Nothing OrElse row.Cells(3).Value Is Nothing _
                    OrElse Trim(row.Cells(4).Value & "") = "" OrElse Not IsNumeric(row.Cells(5).Value) OrElse Not IsDate(row.Cells(6).Value) Then
                    MessageBox.Show("Field(s) can not be Null/Invalid..", appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Next
            Dim iCount As Integer = 0
            ' A second pass saves only the rows recorded in changed.
            For Each row In gvDeposit.Rows
                If Not changed.Contains(CInt(row.Cells(0).Value)) Then Continue For
                oDeposit.DepositID = CInt(row.Cells(0).Value)
                oDeposit.AccountID = CInt(row.Cells(1).Value)
                oDeposit.DepositTypeID = CInt(row.Cells(2).Value)
                oDeposit.PayeeID = CInt(row.Cells(3).Value)
                oDeposit.Description = row.Cells(4).Value.ToString
                oDeposit.Amount = CDec(row.Cells(5).Value)
                oDeposit.DepositDate = CDate(row.Cells(6).Value).Date
                ' Each row is saved by its own call. A failure part way is swallowed by the empty
                ' catch: earlier rows stay saved and changed is not cleared, so they are written
                ' again next time.
                oBLDeposit.DBUpdate(oDeposit)
                iCount = iCount + 1
            Next
            ' Cleared only after every changed row was saved.
            changed.Clear()
            MessageBox.Show(iCount & " Deposit(s) have been updated successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Removes this screen from the main window's SplitPanel2.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
