' Provides a data-entry screen where the user enters several bank deposits into a grid and saves
' them in one batch. On load, the form fills three combo columns with lookups for accounts,
' deposit types and customers. It adds a sum of the Amount column at the bottom and restores a
' saved grid layout if one exists. Row validation happens as each row is added. Save then converts
' every row into the one shared deposit object and inserts it. The grid columns are always
' addressed by position, so the column order set at load is relied on throughout.
Imports BL
Imports Telerik.WinControls.UI

Namespace GUI
Public Class frmDepositDetail
    ''' <summary>
    ''' Business-layer objects that supply the lookup tables for the combo columns and perform the
    ''' deposit inserts and receipt-number lookups.
    ''' </summary>
    Dim oBLAccount As New clsAccount()
    Dim oBLDepositType As New clsDepositType()
    Dim oBLCustomer As New clsCustomer_Payee()
    Dim oBLDepositDetail As New clsDepositDetail()

    ''' <summary>
    ''' One instance is reused for every row on save, and each field is overwritten before each
    ''' insert.
    ''' </summary>
    Dim objDeposit As New Modal.clsDepositDetail()

    Dim dtAccount As New DataTable()
    Dim dtDepositType As New DataTable()
    Dim dtCustomer As New DataTable()

    ''' <summary>
    ''' Holds the bank combo's lookup rows: a combined display text and the account ID, built in
    ''' Load.
    ''' </summary>
    Dim dttemp As New DataTable()
    Dim drtemp As DataRow

    ''' <summary>
    ''' These six columns are added in this order in Load. ChangeLanguage, row validation, save and
    ''' export all index cells 0 to 5 by that order, so reordering them here changes what each index
    ''' means.
    ''' </summary>
    Dim colBank As New GridViewComboBoxColumn("Bank Account")
    Dim colDepositType As New GridViewComboBoxColumn("Deposit Type")
    Dim colCustomer As New GridViewComboBoxColumn("Received From")
    Dim colDescription As New GridViewTextBoxColumn("Description")
    Dim colAmount As New GridViewTextBoxColumn("Amount")
    Dim colDate As New GridViewDateTimeColumn("Deposit Date")

    Dim summaryRowItem As GridViewSummaryRowItem
    Dim summaryItem As New GridViewSummaryItem
    ''' <summary>
    ''' A layout saved by the layout button is written to this path, and Load reapplies it when the
    ''' file exists.
    ''' </summary>
    Dim layoutFile As String = Application.StartupPath & "\GridLayout\DepositDetail.xml"
    Dim dtExport As New DataTable()
    Dim dr As DataRow
    Dim filename As String
    Dim objExport As New Export()
    Private Sub frmDepositDetail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            dtAccount.Clear()
            dtDepositType.Clear()
            dtCustomer.Clear()
            Call addcolumn_dttemp()
            ' When CompID is 0, all active accounts are listed; otherwise only that company's
            ' accounts are listed. Customers are always filtered by CompID.
            If CompID = 0 Then
                dtAccount = oBLAccount.SelectActive()
            Else
                dtAccount = oBLAccount.SelectByCompID(CompID)
            End If
            dtDepositType = oBLDepositType.SelectAll()

            dtCustomer = oBLCustomer.Cust_SelectByCompID(CompID)

            ' Builds a display text from the bank code and account number joined by a hyphen, for
            ' example "BK1" and "12345" give "BK1-12345". The account ID is kept as the value
            ' saved in the cell.
            For i As Integer = 0 To dtAccount.Rows.Count - 1
                drtemp = dttemp.NewRow()
                drtemp(0) = dtAccount.Rows(i).Item("BankCode").ToString & "-" & dtAccount.Rows(i).Item("AccountNumber").ToString
                drtemp(1) = dtAccount.Rows(i).Item("AccountID")
                dttemp.Rows.Add(drtemp)
            Next

            colBank.DataSource = dttemp
            colBank.DisplayMember = "BankAccount"
            colBank.ValueMember = "AccountID"

            colDepositType.DataSource = dtDepositType
            colDepositType.DisplayMember = "DepositName"
            colDepositType.ValueMember = "DepositTypeID"

            colCustomer.DataSource = dtCustomer
            colCustomer.DisplayMember = "Name"
            colCustomer.ValueMember = "ID"

            gvDeposit.Columns.Add(colBank)
            gvDeposit.Columns.Add(colDepositType)
            gvDeposit.Columns.Add(colCustomer)
            gvDeposit.Columns.Add(colDescription)
            gvDeposit.Columns.Add(colAmount)
            gvDeposit.Columns.Add(colDate)

            ' The summary item is keyed by "Amount", the same name given to the amount column, so
            ' the bottom row sums that column.
            summaryItem.Name = "Amount"
            summaryItem.Aggregate = GridAggregateFunction.Sum

            summaryRowItem = New GridViewSummaryRowItem(New GridViewSummaryItem() {summaryItem})
            gvDeposit.SummaryRowsBottom.Add(summaryRowItem)
            If System.IO.File.Exists(layoutFile) Then
                gvDeposit.LoadLayout(layoutFile)
            End If
            ' This must run after the columns are added, because it sets header text through
            ' Columns(0) to Columns(5).
            ChangeLanguage(App_Language)

            ' Reparenting the labels to the picture box makes the fixed Left and Top offsets
            ' relative to the picture box.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 12
            lblHearder2.Left = 100
            lblHearder2.Top = 31
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resources are applied to each top-level control, and also to the direct children of panels
    ''' and picture boxes. Controls nested deeper inside those children are not reached.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim ci As New System.Globalization.CultureInfo(lang)
        Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType)
        resources.ApplyResources(Me, "$this", ci)

        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is Panel Or TypeOf ctrl Is RadPanel Or TypeOf ctrl Is PictureBox Then
                For Each c As Control In ctrl.Controls
                    resources.ApplyResources(c, c.Name, ci)
                Next
            End If
            resources.ApplyResources(ctrl, ctrl.Name, ci)
        Next

        ' Grid headers come from per-language resource sets. For a language other than these
        ' three, the headers keep their constructor text.
        If App_Language = "zh-CHS" Then
            gvDeposit.Columns(0).HeaderText = My.Resources.rsChinese.colBank
            gvDeposit.Columns(1).HeaderText = My.Resources.rsChinese.colDepositType
            gvDeposit.Columns(2).HeaderText = My.Resources.rsChinese.colCustomer
            gvDeposit.Columns(3).HeaderText = My.Resources.rsChinese.colDescription
            gvDeposit.Columns(4).HeaderText = My.Resources.rsChinese.colAmount
            gvDeposit.Columns(5).HeaderText = My.Resources.rsChinese.colDate
        ElseIf App_Language = "fr-FR" Then
            gvDeposit.Columns(0).HeaderText = My.Resources.rsFrench.colBank
            gvDeposit.Columns(1).HeaderText = My.Resources.rsFrench.colDepositType
            gvDeposit.Columns(2).HeaderText = My.Resources.rsFrench.colCustomer
            gvDeposit.Columns(3).HeaderText = My.Resources.rsFrench.colDescription
            gvDeposit.Columns(4).HeaderText = My.Resources.rsFrench.colAmount
            gvDeposit.Columns(5).HeaderText = My.Resources.rsFrench.colDate
        ElseIf App_Language = "en-US" Then
            gvDeposit.Columns(0).HeaderText = My.Resources.rsEnglish.colBank
            gvDeposit.Columns(1).HeaderText = My.Resources.rsEnglish.colDepositType
            gvDeposit.Columns(2).HeaderText = My.Resources.rsEnglish.colCustomer
            gvDeposit.Columns(3).HeaderText = My.Resources.rsEnglish.colDescription
            gvDeposit.Columns(4).HeaderText = My.Resources.rsEnglish.colAmount
            gvDeposit.Columns(5).HeaderText = My.Resources.rsEnglish.colDate
        End If
    End Sub
    ''' <summary>
    ''' Clears both rows and columns, so rebuilding the table does not add duplicate columns.
    ''' </summary>
    Private Sub addcolumn_dttemp()
        dttemp.Clear()
        dttemp.Columns.Clear()
        dttemp.Columns.Add("BankAccount")
        dttemp.Columns.Add("AccountID")
    End Sub
    Private Sub gvDeposit_UserAddingRow(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvDeposit.UserAddingRow
        Try
            ' Cell values are Objects compared late-bound with vbEmpty, which is 0. An unset cell
            ' (Nothing) therefore compares equal and is rejected, and a selected ID of 0 would be
            ' rejected too. The checks stop at the first failure, so only one message is shown.
            If gvDeposit.CurrentRow.Cells(0).Value = vbEmpty Then
                MessageBox.Show("Account Number cannot accept empty value.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            ElseIf gvDeposit.CurrentRow.Cells(1).Value = vbEmpty Then
                MessageBox.Show("Deposit Type cannot accept empty value.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            ElseIf gvDeposit.CurrentRow.Cells(2).Value = vbEmpty Then
                MessageBox.Show("Customer Name cannot accept empty value.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            ElseIf gvDeposit.CurrentRow.Cells(4).Value = "" Then
                MessageBox.Show("Amount cannot accept empty value.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            ElseIf Not IsNumeric(gvDeposit.CurrentRow.Cells(4).Value) Then
                MessageBox.Show("Amount must be number. Please enter number for amount.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            ElseIf gvDeposit.CurrentRow.Cells(5).Value = Nothing Then
                MessageBox.Show("Deposit Date cannot accept empty value.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub gvDeposit_UserDeletingRow(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvDeposit.UserDeletingRow
        Try
            ' Cancel is set in both branches, so the grid's own delete never runs. On Yes, the row
            ' is removed only by the explicit Remove call.
            If MessageBox.Show("Are you sure you want to delete?", "ValmeRex", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                gvDeposit.Rows.Remove(gvDeposit.CurrentRow)
                e.Cancel = True
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The form is detached from the main form's split panel rather than closed.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
    Private Sub btnSave_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim count As Integer = 0
        Try
            If gvDeposit.Rows.Count = 0 Then
                MessageBox.Show("There is no data to save.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Rows are inserted in grid order from index 0. The catch below depends on this
                ' order.
                For i As Integer = 0 To gvDeposit.Rows.Count - 1
                    objDeposit.AccountID = CInt(gvDeposit.Rows(i).Cells(0).Value)
                    objDeposit.Amount = CDec(gvDeposit.Rows(i).Cells(4).Value)
                    objDeposit.DepositDate = CDate(gvDeposit.Rows(i).Cells(5).Value)
                    objDeposit.DepositTypeID = CInt(gvDeposit.Rows(i).Cells(1).Value)
                    objDeposit.PayeeID = CInt(gvDeposit.Rows(i).Cells(2).Value)
                    objDeposit.Description = CStr(gvDeposit.Rows(i).Cells(3).Value)
                    ' Every new deposit starts as not reconciled, and its reconciliation date is
                    ' set to the deposit date.
                    objDeposit.ReconStatus = "NOT CLEAR"
                    objDeposit.ReconDate = CDate(gvDeposit.Rows(i).Cells(5).Value)

                    ' The receipt number is looked up again for each row, after the previous row's
                    ' insert, and keyed by the deposit date's year and CompID. If the lookup
                    ' returns 7, this row gets 8, and ReceiptYear records the year it was numbered
                    ' under.
                    objDeposit.ReceiptNo = oBLDepositDetail.GetReceiptNoByCompYear(objDeposit.DepositDate.Year, CompID) + 1
                    objDeposit.ReceiptYear = objDeposit.DepositDate.Year

                    ' If any row throws, the catch ends the loop and shows the error. Rows before it
                    ' are already inserted and are removed from the grid.
                    oBLDepositDetail.DBInsert(objDeposit)
                    count = count + 1
                Next
                MessageBox.Show(count & " Deposit(s) have been saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is cleared only after every row is inserted.
                gvDeposit.Rows.Clear()
            End If
        Catch ex As Exception
            ' Because rows are inserted from index 0 upward, count rows are removed from the
            ' front. For example, with 5 rows and a failure on the third, count is 2, two rows are
            ' removed, and the failed row moves to index 0 for correction.
            For k As Integer = 1 To count
                gvDeposit.Rows.RemoveAt(0)
            Next
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click
        Try
            gvDeposit.SaveLayout(layoutFile)
            MessageBox.Show("Grid Layout has been saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the grid into a table whose column names are the current header texts, so the names
    ''' follow the selected language. Cells hold the stored values, such as account and type IDs,
    ''' not the combo display text.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            dtExport.Rows.Clear()
            dtExport.Columns.Clear()
            If gvDeposit.Rows.Count > 0 Then
                For i As Integer = 0 To gvDeposit.Columns.Count - 1
                    dtExport.Columns.Add(gvDeposit.Columns(i).HeaderText)
                Next
                For i As Integer = 0 To gvDeposit.Rows.Count - 1
                    dr = dtExport.NewRow()
                    For j As Integer = 0 To gvDeposit.Columns.Count - 1
                        dr(j) = gvDeposit.Rows(i).Cells(j).Value
                    Next
                    dtExport.Rows.Add(dr)
                Next
                With SaveFileDialog1
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .Title = "Import Excel File"
                End With
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    ' An empty grid never reaches this point, because the outer row-count check
                    ' skips the whole export and shows no message.
                    If dtExport.Rows.Count = 0 Then
                        MessageBox.Show("There is no data to Export.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    objExport.ExportToExcel(dtExport, filename)
                    MessageBox.Show("The file is exported successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
End Namespace
