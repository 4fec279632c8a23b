Namespace ValmeRex
Partial Public Class frmVoucherEdit
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Builds a filter fragment with no WHERE keyword and an ordering taken from the first sorted
    ''' grid column. It passes them to SelectPaymentVoucherbyCondition and refills gvVoucher row by
    ''' row. Editing a voucher calls it again to refresh the grid.
    ''' </summary>
    Private Sub search_data()
        ' orderby is only assigned when some column is sorted; otherwise it stays Nothing, which &
        ' treats as an empty string.
        Dim coltext As String, dir As String, orderby As String
        ' Emptied so that the later check can tell whether the cheque-range branch produced a
        ' filter.
        strSQL = ""
        ' Exit For stops at the first sorted column, so only one sort key ever reaches the query.
        For i As Integer = 0 To Me.gvVoucher.ColumnCount - 1
            If Not gvVoucher.Columns(i).SortOrder = Telerik.WinControls.UI.RadSortOrder.None Then
                coltext = Me.gvVoucher.Columns(i).Name.ToString
                ' Grid column Names are mapped to database column names. Names not listed pass
                ' through unchanged, and "column1" also sorts by IssuedDate.
                If coltext = "Cheque Number" Then
                    coltext = "ChequeNumber"
                ElseIf coltext = "Voucher No." Then
                    coltext = "VoucherNo"
                ElseIf coltext = "Payee" Then
                    coltext = "Payee"
                ElseIf coltext = "Account No." Then
                    coltext = "AccountNumber"
                ElseIf coltext = "Withdwal Type" Then
                    coltext = "WithdrawalTypeID"
                ElseIf coltext = "Issued Date" Then
                    coltext = "IssuedDate"
                ElseIf coltext = "Amount" Then
                    coltext = "Amount"
                ElseIf coltext = "column1" Then
                    coltext = "IssuedDate"
                End If
                If gvVoucher.Columns(i).SortOrder = Telerik.WinControls.UI.RadSortOrder.Ascending Then
                    dir = " ASC"
                Else
                    dir = " DESC"
                End If
                ' Issued Date sorted ascending gives " ORDER BY IssuedDate  ASC".
                orderby = " ORDER BY " & coltext & " " & dir
                Exit For
            End If
        Next
        ' Not binds to the first comparison only, so this branch means that FROM is filled and TO
        ' is empty. The cheque range needs both boxes or neither.
        If Not UCFromChq.TextBox.Text = "" And UCToChq.TextBox.Text = "" Then
            MessageBox.Show("Invaild search format, please enter TO Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCToChq.TextBox.Focus()
            Exit Sub
        ElseIf Not UCToChq.TextBox.Text = "" And UCFromChq.TextBox.Text = "" Then
            MessageBox.Show("Invaild search format, please enter FROM Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCFromChq.TextBox.Focus()
            Exit Sub
        ElseIf Not UCToChq.TextBox.Text = "" And Not UCFromChq.TextBox.Text = "" Then
            ' The text must match the all-payee entry that add_Combo inserts at index 0, including
            ' its spaces.
            If Not ddlPayee.Text = " ----- All Payee ----- " Then
                ' Single quotes are doubled so that a payee name such as O'Neil stays one string
                ' literal.
                strSQL = " ChequeNumber between " + UCFromChq.TextBox.Text + " and " + UCToChq.TextBox.Text + " and Payee='" + ddlPayee.Text.Replace("'", "''") + "' and CompID=" & CompID & " "
            Else
                ' The cheque-range filter carries no orderby, so grid sorting only affects the
                ' date search.
                strSQL = " ChequeNumber between " + UCFromChq.TextBox.Text + " and " + UCToChq.TextBox.Text + " and CompID=" & CompID & " "
            End If
            ' The range check runs after strSQL is built, but Exit Sub comes before the query.
            ' Equal numbers pass, so 100 to 100 finds one cheque.
            If Convert.ToInt32(UCFromChq.TextBox.Text) > Convert.ToInt32(UCToChq.TextBox.Text) Then
                MessageBox.Show("Invaild search format, FROM Cheque Number must be less than TO Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCFromChq.TextBox.Focus()
                Exit Sub
            End If
        End If
        ' The date search applies only when both cheque boxes were empty.
        If strSQL = "" Then
            If ddlPayee.Text = " ----- All Payee ----- " Then
                ' Invariant culture keeps the #MM/dd/yyyy# literal the same under any regional
                ' setting. For example, 5 March becomes #03/05/yyyy#.
                strSQL = "(IssuedDate between #" + dtpFrom.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "# and #" + dtpTo.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "#) and CompID=" & CompID & orderby
            Else
                strSQL = "(IssuedDate between #" + dtpFrom.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "# and #" + dtpTo.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "#) and CompID=" & CompID & " and Payee='" + ddlPayee.Text.Replace("'", "''") + "' " & orderby
            End If
        End If
        dtEditVoucher = oBLIssuedVoucher.SelectPaymentVoucherbyCondition(strSQL)
        Me.gvVoucher.Rows.Clear()
        Me.gvVoucherDetail.Rows.Clear()
        ' vcount is a shared field holding the result size and is forced to 0 when nothing is
        ' found.
        vcount = dtEditVoucher.Rows.Count
        If vcount = 0 Then
            MessageBox.Show("No record found..")
            Me.gvVoucher.Rows.Clear()
            Me.gvVoucherDetail.Rows.Clear()
            vcount = 0
            Exit Sub
        Else
            For i As Integer = 0 To dtEditVoucher.Rows.Count - 1
                ' Each assignment below writes to CurrentRow, which relies on AddNew making the
                ' new row current.
                Me.gvVoucher.Rows.AddNew()
                ' The cell indexes follow Setup_VoucherGrid's add order: 0 is the select checkbox,
                ' 1 the cheque, 2 the voucher number, 3 the payee ID, 4 the account ID, 5 the
                ' withdrawal type, 6 the date, 7 the amount, 8 the status and 9 the hidden
                ' IssuedID.
                Me.gvVoucher.CurrentRow.Cells(1).Value = dtEditVoucher.Rows(i).Item("ChequeNumber")
                Me.gvVoucher.CurrentRow.Cells(2).Value = dtEditVoucher.Rows(i).Item("VoucherNo")
                Me.gvVoucher.CurrentRow.Cells(3).Value = CInt(dtEditVoucher.Rows(i).Item("ID"))
                Me.gvVoucher.CurrentRow.Cells(4).Value = CInt(dtEditVoucher.Rows(i).Item("AccountID"))
                Me.gvVoucher.CurrentRow.Cells(5).Value = CInt(dtEditVoucher.Rows(i).Item("WithdrawalTypeID"))
                ' The date is stored as dd-MMM-yyyy text, which btnEditVoucher_Click later
                ' converts back with FormatDateTime.
                Me.gvVoucher.CurrentRow.Cells(6).Value = Format(CDate(dtEditVoucher.Rows(i).Item("IssuedDate").ToString), "dd-MMM-yyyy")
                Me.gvVoucher.CurrentRow.Cells(7).Value = CDbl(dtEditVoucher.Rows(i).Item("Amount"))
                Me.gvVoucher.CurrentRow.Cells(8).Value = dtEditVoucher.Rows(i).Item("Status")
                Me.gvVoucher.CurrentRow.Cells(9).Value = dtEditVoucher.Rows(i).Item("IssuedID")
            Next
            ' Only the rows are cleared, after copying; the table itself is kept.
            dtEditVoucher.Clear()
        End If
    End Sub
    Private Sub gvVoucher_CellClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucher.CellClick
        ' Clicking a row reloads the detail grid through add_details.
        add_details()
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes this control from SplitPanel2 and re-expands SplitPanel1 on the main form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FrmMainForm.hidepanels = False Then
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()
        Else
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()
        End If
        FrmMainForm.showPanel1 = True
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
    Private Sub btnCancelVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelVoucher.Click
        Try
            Dim selected_voucher As Integer = 0
            For i = 0 To Me.gvVoucher.Rows.Count - 1
                ' Checked rows are found through cell 0 and cancelled one call at a time by the
                ' IssuedID in cell 9. An exception partway leaves the earlier cancellations in
                ' place.
                If Me.gvVoucher.Rows(i).Cells(0).Value = True Then
                    selected_voucher += 1
                    oBLIssuedVoucher.CancelVoucher(Me.gvVoucher.Rows(i).Cells(9).Value)
                End If
            Next
            If selected_voucher = 0 Then
                MessageBox.Show("please select any Voucher first...", appName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            Else
                MessageBox.Show(selected_voucher & " Voucher(s) Cancelled", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ' The search is rerun so that the cancelled rows show their new status.
                Me.btnSearch_Click(sender, e)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#Region "Edit Voucher"
    ''' <summary>
    ''' Fills objIssuedVoucher from the current header row and rebuilds the detail table from
    ''' gvVoucherDetail. It sends both to DBVoucherUpdate, then reloads both grids.
    ''' </summary>
    Private Sub btnEditVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditVoucher.Click
        Dim amt As Double
        Try
            ' This must come first so that dt has its seven columns and no leftover rows, because
            ' the loop fills it by position.
            create_VoucherDetail()
            If Me.gvVoucherDetail.Rows.Count = 0 Then
                MessageBox.Show("There is no data for Payment Voucher.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            objIssuedVoucher.IssuedID = Me.gvVoucher.CurrentRow.Cells(9).Value
            objIssuedVoucher.AccountID = Me.gvVoucher.CurrentRow.Cells(4).Value
            ' This text-box value is later overwritten with the summed detail amounts.
            objIssuedVoucher.Amount = Me.txtTotalAmount.Text
            objIssuedVoucher.IssuedBy = LoginName
            objIssuedVoucher.PayeeID = Me.gvVoucher.CurrentRow.Cells(3).Value
            ' Cell 6 holds the dd-MMM-yyyy text from search_data. Both the issued date and the
            ' cheque date receive it as a culture short date.
            objIssuedVoucher.IssuedDate = FormatDateTime(Me.gvVoucher.CurrentRow.Cells(6).Value, DateFormat.ShortDate)
            objIssuedVoucher.ChequeDate = FormatDateTime(Me.gvVoucher.CurrentRow.Cells(6).Value, DateFormat.ShortDate)
            objIssuedVoucher.WithdrawalTypeID = Me.gvVoucher.CurrentRow.Cells(5).Value
            objIssuedVoucher.TotalTax = 0.0
            objIssuedVoucher.UpdatedBy = LoginName
            objIssuedVoucher.ChequeNumber = Me.gvVoucher.CurrentRow.Cells(1).Value
            For i As Integer = 0 To Me.gvVoucherDetail.Rows.Count - 1
                dr = dt.NewRow
                ' Column 0 is the header's voucher number. The detail cells used are 0 for the
                ' description, 2 for the account code, 3 for the amount, and 8 to 10 for the three
                ' tax amounts.
                dr(0) = Me.gvVoucher.CurrentRow.Cells(2).Value
                dr(1) = Me.gvVoucherDetail.Rows(i).Cells(0).Value
                ' Empty code or tax cells become 0, so no column of the row is left unset.
                If Me.gvVoucherDetail.Rows(i).Cells(2).Value = Nothing Then
                    dr(2) = 0
                Else
                    dr(2) = Me.gvVoucherDetail.Rows(i).Cells(2).Value
                End If
                dr(3) = Me.gvVoucherDetail.Rows(i).Cells(3).Value
                ' amt sums the base amounts in cell 3, not the tax-inclusive cell 7. Rows of 100
                ' and 50 send an Amount of 150.
                amt = amt + Me.gvVoucherDetail.Rows(i).Cells(3).Value
                If Me.gvVoucherDetail.Rows(i).Cells(8).Value = Nothing Then
                    dr(4) = 0
                Else
                    dr(4) = Me.gvVoucherDetail.Rows(i).Cells(8).Value
                End If
                If Me.gvVoucherDetail.Rows(i).Cells(9).Value = Nothing Then
                    dr(5) = 0
                Else
                    dr(5) = Me.gvVoucherDetail.Rows(i).Cells(9).Value
                End If
                If Me.gvVoucherDetail.Rows(i).Cells(10).Value = Nothing Then
                    dr(6) = 0
                Else
                    dr(6) = Me.gvVoucherDetail.Rows(i).Cells(10).Value
                End If
                dt.Rows.Add(dr)
            Next
            objIssuedVoucher.Amount = amt
            objVoucherDetail.VoucherDetail = dt
            oBLIssuedVoucher.DBVoucherUpdate(objIssuedVoucher, objVoucherDetail)
            MessageBox.Show("Payment Voucher has been successfully updated.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Both grids are reloaded so that the saved values show.
            Me.search_data()
            Me.add_details()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Columns and rows are reset on every call, so the table never keeps an earlier voucher's
    ''' lines.
    ''' </summary>
    Private Sub create_VoucherDetail()
        dt.Columns.Clear()
        dt.Clear()
        dt.Columns.Add("VoucherNo")
        dt.Columns.Add("Description")
        dt.Columns.Add("AcctCode")
        dt.Columns.Add("Amount")
        dt.Columns.Add("Tax1")
        dt.Columns.Add("Tax2")
        dt.Columns.Add("Tax3")
    End Sub
    ''' <summary>
    ''' When the A/C Code editor opens, its list is narrowed to the codes of the row's category in
    ''' cell 1, and the cell's current code is reselected.
    ''' </summary>
    Private Sub gvVoucherDetail_CellEditorInitialized(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucherDetail.CellEditorInitialized
        Dim item As Telerik.WinControls.UI.RadDropDownListEditor
        Dim editorElement As Telerik.WinControls.UI.RadDropDownListEditorElement
        Try
            If e.Column.HeaderText = "A/C Code" Then
                If Not Me.gvVoucherDetail.CurrentRow.Cells(1).Value = Nothing Then
                    item = CType(gvVoucherDetail.ActiveEditor, Telerik.WinControls.UI.RadDropDownListEditor)
                    editorElement = CType(item.EditorElement, Telerik.WinControls.UI.RadDropDownListEditorElement)
                    ' A non-numeric category makes Parse throw, which the outer Catch absorbs,
                    ' leaving the editor as it was.
                    If Integer.Parse(gvVoucherDetail.CurrentRow.Cells(1).Value.ToString) >= 0 Then

                        dtACCodeTmp.Clear()
                        dtACCodeTmp = oBLACCode.SelectbyACCatID(gvVoucherDetail.CurrentRow.Cells(1).Value)
                        editorElement.DataSource = dtACCodeTmp
                        ' A bound list takes no added item, so the editor still selects the cell's
                        ' code below when this fails.
                        Try
                            editorElement.Items.Add("Select..")
                            editorElement.SelectedText = "Select.."
                        Catch ex As Exception
                        End Try
                    End If
                    editorElement.SelectedValue = Nothing
                    editorElement.SelectedValue = gvVoucherDetail.CurrentCell.Value


                End If

            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When the amount cell (index 3) is edited, each checked and visible tax is recomputed from
    ''' the rates in row 0 of dtVoucherSetup and the total is written to cell 7. An amount of 200
    ''' with Rate1 at 6 and Tax1 checked puts 12 in cell 8 and 212 in cell 7.
    ''' </summary>
    Private Sub gvVoucherDetail_CellEndEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucherDetail.CellEndEdit
        'calculate GST and total
        Try
            ' These shared fields are reset so that any tax not applied adds 0 to the total.
            DetailTax1 = 0
            DetailTax2 = 0
            DetailTax3 = 0
            TotalTax = 0
            Dim dblTax, dblTax1 As Double
            dblTax = 0
            dblTax1 = 0
            If e.ColumnIndex = 3 Then
                If colTax1.IsVisible And Me.gvVoucherDetail.CurrentRow.Cells(4).Value = True Then
                    ' The rate is read as text, and the multiplication converts it back to a
                    ' number under the current culture.
                    DetailTax1 = CDbl(e.Value) / 100 * dtVoucherSetup.Rows(0).Item("Rate1").ToString
                    Me.gvVoucherDetail.CurrentRow.Cells(8).Value = DetailTax1
                End If
                If colTax2.IsVisible And Me.gvVoucherDetail.CurrentRow.Cells(5).Value = True Then
                    DetailTax2 = CDbl(e.Value) / 100 * dtVoucherSetup.Rows(0).Item("Rate2").ToString
                    Me.gvVoucherDetail.CurrentRow.Cells(9).Value = DetailTax2
                End If
                If colTax3.IsVisible And Me.gvVoucherDetail.CurrentRow.Cells(6).Value = True Then
                    DetailTax3 = CDbl(e.Value) / 100 * dtVoucherSetup.Rows(0).Item("Rate3").ToString
                    Me.gvVoucherDetail.CurrentRow.Cells(10).Value = DetailTax3
                End If
                Me.gvVoucherDetail.CurrentRow.Cells(7).Value = e.Value + DetailTax1 + DetailTax2 + DetailTax3
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Toggling a tax checkbox in columns 4 to 6 adds or removes that tax from cell 7 and sets or
    ''' zeroes the matching cell 8 to 10. With an amount of 200 and a rate of 6, checking adds 12
    ''' and unchecking subtracts 12.
    ''' </summary>
    Private Sub gvVoucherDetail_CellValueChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucherDetail.CellValueChanged
        Try
            Dim dblTax As Double = 0
            If e.ColumnIndex = 4 Then
                ' The tax is computed from the row's current amount at the moment of the toggle.
                dblTax = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(3).Value) / 100 * dtVoucherSetup.Rows(0).Item("Rate1").ToString
                If e.Value = True Then
                    Me.gvVoucherDetail.CurrentRow.Cells(7).Value = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(7).Value) + dblTax
                    Me.gvVoucherDetail.CurrentRow.Cells(8).Value = dblTax
                Else
                    Me.gvVoucherDetail.CurrentRow.Cells(7).Value = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(7).Value) - dblTax
                    Me.gvVoucherDetail.CurrentRow.Cells(8).Value = 0
                End If
            End If
            If e.ColumnIndex = 5 Then
                dblTax = 0
                dblTax = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(3).Value) / 100 * dtVoucherSetup.Rows(0).Item("Rate2").ToString
                If e.Value = True Then
                    Me.gvVoucherDetail.CurrentRow.Cells(7).Value = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(7).Value) + dblTax
                    Me.gvVoucherDetail.CurrentRow.Cells(9).Value = dblTax
                Else
                    Me.gvVoucherDetail.CurrentRow.Cells(7).Value = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(7).Value) - dblTax
                    Me.gvVoucherDetail.CurrentRow.Cells(9).Value = 0
                End If
            End If
            If e.ColumnIndex = 6 Then
                dblTax = 0
                dblTax = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(3).Value) / 100 * dtVoucherSetup.Rows(0).Item("Rate3").ToString
                If e.Value = True Then
                    Me.gvVoucherDetail.CurrentRow.Cells(7).Value = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(7).Value) + dblTax
                    Me.gvVoucherDetail.CurrentRow.Cells(10).Value = dblTax
                Else
                    Me.gvVoucherDetail.CurrentRow.Cells(7).Value = CDbl(Me.gvVoucherDetail.CurrentRow.Cells(7).Value) - dblTax
                    Me.gvVoucherDetail.CurrentRow.Cells(10).Value = 0
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
End Namespace
