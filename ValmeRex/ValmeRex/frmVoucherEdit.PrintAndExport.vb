' Handles printing, layout saving and grid editing for a voucher editing control built on Telerik
' grids. gvVoucher lists vouchers with a selection checkbox in column 0, a status text in column 8
' and an issued ID in column 9. btnSearch_Click reloads it through search_data, and when vcount is
' positive add_details fills gvVoucherDetail with the current voucher's lines. Amounts and tax
' values in the detail grid feed the form-level TotalAmount and TotalTax, which the summary
' handler also updates. Edits are gated on the status text, and oldV carries a cell's pre-edit
' value from CellBeginEdit to CellEndEdit.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Namespace ValmeRex
Partial Public Class frmVoucherEdit
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Copies grid group summaries into the text boxes. The Amount summary sets TotalAmount, and
    ''' the tax box shows the tax-inclusive summary minus TotalAmount, so 115.00 against 100.00
    ''' shows 15.00. The tax figure uses whatever TotalAmount holds when the tax-inclusive item is
    ''' evaluated. Conversion errors are swallowed silently.
    ''' </summary>
    Private Sub gvVoucherDetail_GroupSummaryEvaluate(sender As Object, e As GroupSummaryEvaluationEventArgs) Handles gvVoucherDetail.GroupSummaryEvaluate
        Try
            Dim IncludeTaxAmount As Double = 0

            If e.SummaryItem.Name = "Amount" Then
                TotalAmount = CType(e.Value, Double)
                txtTotalAmount.Text = TotalAmount.ToString("##0.00")
            End If

            If e.SummaryItem.Name = "Include Tax Amount" Then
                IncludeTaxAmount = CType(e.Value, Double)
                txtTaxAmount.Text = (IncludeTaxAmount - TotalAmount).ToString("##0.00")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints every checked voucher. It first counts checked rows so an empty selection is refused.
    ''' For each checked row it loads the issued-voucher record by the ID in column 9, copies its
    ''' fields into dtPrintRange, sets PrintPaymentVoucher to that ID and shows it. The grid is then
    ''' reloaded through btnSearch_Click, on success and on error alike.
    ''' </summary>
    Private Sub btnPrintRange_Click(sender As Object, e As System.EventArgs) Handles btnPrintRange.Click
        Try
            Dim iCount As Integer = 0

            For i As Integer = 0 To gvVoucher.Rows.Count - 1
                If gvVoucher.Rows(i).Cells(0).Value = True Then iCount += 1
            Next

            If iCount = 0 Then
                MessageBox.Show("please select any Voucher first...", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim dt As New DataTable
            ' dtPrintRange is emptied only once, before the loop, so its rows build up across all
            ' vouchers checked in this run.
            dtPrintRange.Clear()

            For i As Integer = 0 To gvVoucher.Rows.Count - 1
                If gvVoucher.Rows(i).Cells(0).Value = True Then
                    dt.Clear()
                    dt = oBLIssuedVoucher.SelectByID(gvVoucher.Rows(i).Cells(9).Value)

                    For r As Integer = 0 To dt.Rows.Count - 1
                        ' dr is a shared field, not a local. Columns are assigned by name, so
                        ' setup_PrintRange must have created them first; a missing column throws,
                        ' and the catch shows the message.
                        dr = dtPrintRange.NewRow
                        dr("IssuedID") = dt.Rows(r)("IssuedID")
                        dr("CompanyName") = dt.Rows(r)("CompanyName")
                        dr("Name") = dt.Rows(r)("Name")
                        dr("Address1") = dt.Rows(r)("Address1")
                        dr("Address2") = dt.Rows(r)("Address2")
                        dr("IssuedDate") = dt.Rows(r)("IssuedDate")
                        dr("ChequeNumber") = dt.Rows(r)("ChequeNumber")
                        dr("BankCode") = dt.Rows(r)("BankCode")
                        dr("AccountNumber") = dt.Rows(r)("AccountNumber")
                        dr("VoucherNo") = dt.Rows(r)("VoucherNo")
                        dr("Description") = dt.Rows(r)("Description")
                        dr("CatName") = dt.Rows(r)("CatName")
                        dr("AcctCode") = dt.Rows(r)("AcctCode")
                        dr("Amount") = dt.Rows(r)("Amount")
                        dr("IssuedBy") = dt.Rows(r)("IssuedBy")
                        dr("TotalTax") = dt.Rows(r)("TotalTax")
                        dr("Status") = dt.Rows(r)("Status")
                        dtPrintRange.Rows.Add(dr)
                    Next

                    ' RptIssuedID is set before each Show, so every checked voucher causes its own
                    ' display of PrintPaymentVoucher with its own ID.
                    PrintPaymentVoucher.RptIssuedID = CType(gvVoucher.Rows(i).Cells(9).Value, Integer)
                    PrintPaymentVoucher.Show()
                End If

            Next

            ' Reloading also rebuilds the detail grid for the current row when vcount is positive.
            btnSearch_Click(sender, e)
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            btnSearch_Click(sender, e)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the string-typed columns of dtPrintRange, whose names the print loop copies into.
    ''' Existing columns are cleared first, so running it again does not add duplicates.
    ''' </summary>
    Private Sub setup_PrintRange()
        dtPrintRange.Columns.Clear()
        dtPrintRange.Columns.Add("IssuedID")
        dtPrintRange.Columns.Add("CompanyName")
        dtPrintRange.Columns.Add("Name")
        dtPrintRange.Columns.Add("Address1")
        dtPrintRange.Columns.Add("Address2")
        dtPrintRange.Columns.Add("IssuedDate")
        dtPrintRange.Columns.Add("ChequeNumber")
        dtPrintRange.Columns.Add("BankCode")
        dtPrintRange.Columns.Add("AccountNumber")
        dtPrintRange.Columns.Add("VoucherNo")
        dtPrintRange.Columns.Add("Description")
        dtPrintRange.Columns.Add("CatName")
        dtPrintRange.Columns.Add("AcctCode")
        dtPrintRange.Columns.Add("Amount")
        dtPrintRange.Columns.Add("IssuedBy")
        dtPrintRange.Columns.Add("TotalTax")
        dtPrintRange.Columns.Add("Status")
    End Sub

    Private Sub btnSaveLayout_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveLayout.Click
        Try
            ' Saves both grid layouts to the locations held in sVou and sVouDetail. If the first
            ' save fails, the second is skipped.
            gvVoucher.SaveLayout(sVou)
            gvVoucherDetail.SaveLayout(sVouDetail)
            MessageBox.Show("Grid Layouts have been saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' On each formatting pass, normalises columns 3 and 7 of the current row, not of the cell
    ''' being formatted. Non-numeric values are blanked and numeric ones rewritten as two-decimal
    ''' text, so 12.5 becomes "12.50". It then right-aligns cells in the Amount column. Any
    ''' exception, including one from a missing current row, is swallowed.
    ''' </summary>
    Private Sub gvVoucherDetail_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles gvVoucherDetail.CellFormatting
        Try
            If gvVoucherDetail.CurrentRow.Cells(3).Value IsNot Nothing Then
                If Not IsNumeric(gvVoucherDetail.CurrentRow.Cells(3).Value) Then
                    gvVoucherDetail.CurrentRow.Cells(3).Value = ""
                Else
                    Dim regex As New Text.RegularExpressions.Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim result As String = regex.Replace(gvVoucherDetail.CurrentRow.Cells(3).Value.ToString, " ")
                    ' A result that still contains a dollar sign is blanked instead of being
                    ' converted to a decimal.
                    If result.Contains("$") Then
                        gvVoucherDetail.CurrentRow.Cells(3).Value = ""
                    Else
                        gvVoucherDetail.CurrentRow.Cells(3).Value = Convert.ToDecimal(result).ToString("##0.00")
                    End If
                End If
            End If

            If gvVoucherDetail.CurrentRow.Cells(7).Value IsNot Nothing Then
                If Not IsNumeric(gvVoucherDetail.CurrentRow.Cells(7).Value) Then
                    gvVoucherDetail.CurrentRow.Cells(7).Value = ""
                Else
                    Dim regex As New Text.RegularExpressions.Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim result As String = regex.Replace(gvVoucherDetail.CurrentRow.Cells(7).Value.ToString, " ")
                    If result.Contains("$") Then
                        gvVoucherDetail.CurrentRow.Cells(7).Value = ""
                    Else
                        gvVoucherDetail.CurrentRow.Cells(7).Value = Convert.ToDecimal(result).ToString("##0.00")
                    End If
                End If
            End If

            If e.CellElement.ColumnInfo.Name = "Amount" Then
                e.CellElement.TextAlignment = ContentAlignment.MiddleRight
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' add_details reads gvVoucher.CurrentRow, so detail loading runs only when vcount is positive.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Try
            search_data()
            If vcount > 0 Then add_details()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmVoucherEdit_Enter(sender As Object, e As System.EventArgs) Handles Me.Enter

    End Sub

    Private Sub UCFromChq_Leave(sender As Object, e As System.EventArgs) Handles UCFromChq.Leave

    End Sub

    ''' <summary>
    ''' Locking depends on the status in column 8. On a Cancelled voucher, every column but the
    ''' checkbox in column 0 is locked. On a Normal voucher, column 1 can be edited only while its
    ''' value is 0. oldV is stored even when the edit is cancelled.
    ''' </summary>
    Private Sub gvVoucher_CellBeginEdit(sender As Object, e As GridViewCellCancelEventArgs) Handles gvVoucher.CellBeginEdit
        If (gvVoucher.CurrentRow.Cells(8).Value = "Cancelled" And gvVoucher.CurrentColumn.Index > 0) Then
            e.Cancel = True
        ElseIf (gvVoucher.CurrentRow.Cells(8).Value = "Normal" And gvVoucher.CurrentColumn.Index = 1) Then
            If gvVoucher.CurrentCell.Value <> 0 Then e.Cancel = True

        End If

        oldV = gvVoucher.CurrentCell.Value
    End Sub

    ''' <summary>
    ''' Applies only to columns whose header text is not blank. An empty new value is replaced by
    ''' oldV after a message, unless it is a non-string False, which passes as an unchecked box.
    ''' </summary>
    Private Sub gvVoucher_CellEndEdit(sender As System.Object, e As GridViewCellEventArgs) Handles gvVoucher.CellEndEdit
        If Trim(gvVoucher.CurrentCell.ColumnInfo.HeaderText).Length > 0 Then
            If gvVoucher.CurrentCell.Value = Nothing OrElse Trim(gvVoucher.CurrentCell.Value.ToString).Length = 0 Then
                If gvVoucher.CurrentCell.Value IsNot Nothing AndAlso TypeOf gvVoucher.CurrentCell.Value IsNot String AndAlso gvVoucher.CurrentCell.Value = False Then
                Else
                    MessageBox.Show("Check value is Null")

                    gvVoucher.CurrentCell.Value = oldV
                End If
            End If
        Else
        End If
    End Sub

    Private Sub gvVoucher_CurrentRowChanged(sender As Object, e As Telerik.WinControls.UI.CurrentRowChangedEventArgs) Handles gvVoucher.CurrentRowChanged

    End Sub

    Private Sub gvVoucher_UserAddedRow(sender As Object, e As GridViewRowEventArgs) Handles gvVoucher.UserAddedRow

    End Sub

    Private Sub gvVoucher_UserAddingRow(sender As Object, e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvVoucher.UserAddingRow

    End Sub

    ''' <summary>
    ''' Rebuilds the detail grid for the current voucher. It loads the voucher's lines by the ID in
    ''' column 9 and rebinds the category and account-code combo columns. It then adds one grid row
    ''' per line while summing TotalAmount and TotalTax, and finally shows both totals.
    ''' </summary>
    Sub add_details()
        Try
            Dim i As Integer
            TotalTax = 0

            dtVoucherDetail.Rows.Clear()
            dtVoucherDetail.Clear()
            dtVoucherDetail = oBLIssuedVoucher.VoucherEdit_Detail(CType(gvVoucher.CurrentRow.Cells(9).Value, Integer))

            btnEditVoucher.Text = "&UPDATE VOUCHER NO:" & gvVoucher.CurrentRow.Cells(2).Value

            gvVoucherDetail.Rows.Clear()
            TotalTax = 0 : TotalAmount = 0

            ' The lookup tables are bound before rows are added, so the combo columns can show
            ' CatName and AcctCode for the stored CatID and CodeID values.
            dtACCat.Clear() : dtACCat = oBLACCat.SelectAll()
            colACCat.DataSource = dtACCat : colACCat.DisplayMember = "CatName" : colACCat.ValueMember = "CatID"
            dtACCode.Clear() : dtACCode = oBLACCode.SelectAll()
            colACCode.DataSource = dtACCode : colACCode.DisplayMember = "AcctCode" : colACCode.ValueMember = "CodeID"

            For i = 0 To dtVoucherDetail.Rows.Count - 1
                gvVoucherDetail.Rows.AddNew()

                gvVoucherDetail.CurrentRow.Cells(0).Value = dtVoucherDetail.Rows(i)("Description").ToString
                ' ToString of a DBNull gives an empty string, which VB string comparison treats as
                ' equal to Nothing, so a missing category becomes 0.
                If dtVoucherDetail.Rows(i)("CatID").ToString = Nothing Then
                    gvVoucherDetail.CurrentRow.Cells(1).Value = 0
                Else
                    gvVoucherDetail.CurrentRow.Cells(1).Value = CType(dtVoucherDetail.Rows(i)("CatID").ToString, Integer)
                End If

                gvVoucherDetail.CurrentRow.Cells(2).Value = CType(dtVoucherDetail.Rows(i)("AcctCode"), Integer)
                ' The same amount goes into columns 3 and 7. TotalAmount adds the raw values, so
                ' lines of 100 and 50 total 150.00.
                gvVoucherDetail.CurrentRow.Cells(3).Value = CType(dtVoucherDetail.Rows(i)("Amount").ToString, Double)

                gvVoucherDetail.CurrentRow.Cells(7).Value = CType(dtVoucherDetail.Rows(i)("Amount").ToString, Double)
                TotalAmount = TotalAmount + CType(dtVoucherDetail.Rows(i)("Amount"), Double)

                gvVoucherDetail.CurrentRow.Cells(8).Value = CType(dtVoucherDetail.Rows(i)("Tax1").ToString, Double)
                ' Tax amounts are always stored in columns 8 to 10. Each is flagged in columns 4
                ' to 6 and added to TotalTax only when it is positive and its tax column is
                ' visible. For example, a Tax1 of 13 with colTax1 hidden is stored as 13 but adds
                ' nothing.
                If CType(dtVoucherDetail.Rows(i)("Tax1").ToString, Double) > 0 And colTax1.IsVisible = True Then
                    gvVoucherDetail.CurrentRow.Cells(4).Value = True
                    TotalTax = TotalTax + CType(dtVoucherDetail.Rows(i)("Tax1").ToString, Double)
                End If

                gvVoucherDetail.CurrentRow.Cells(9).Value = CType(dtVoucherDetail.Rows(i)("Tax2").ToString, Double)
                If CType(dtVoucherDetail.Rows(i)("Tax2").ToString, Double) > 0 And colTax2.IsVisible = True Then
                    gvVoucherDetail.CurrentRow.Cells(5).Value = True
                    TotalTax = TotalTax + CType(dtVoucherDetail.Rows(i)("Tax2").ToString, Double)
                End If

                gvVoucherDetail.CurrentRow.Cells(10).Value = CType(dtVoucherDetail.Rows(i)("Tax3").ToString, Double)
                If CType(dtVoucherDetail.Rows(i)("Tax3").ToString, Double) > 0 And colTax3.IsVisible = True Then
                    gvVoucherDetail.CurrentRow.Cells(6).Value = True
                    TotalTax = TotalTax + CType(dtVoucherDetail.Rows(i)("Tax3").ToString, Double)
                End If
            Next

            ' The ##0.00 format always keeps at least one integer digit and two decimals, so 0
            ' shows as 0.00.
            txtTaxAmount.Text = TotalTax.ToString("##0.00")
            txtTotalAmount.Text = TotalAmount.ToString("##0.00")

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Locks the whole detail grid while the selected voucher's status in column 8 is Cancelled.
    ''' </summary>
    Private Sub gvVoucherDetail_CellBeginEdit(sender As Object, e As GridViewCellCancelEventArgs) Handles gvVoucherDetail.CellBeginEdit
        If gvVoucher.CurrentRow.Cells(8).Value = "Cancelled" Then
            e.Cancel = True
        End If
    End Sub

End Class
End Namespace
