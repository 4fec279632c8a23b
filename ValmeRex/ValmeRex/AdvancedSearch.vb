Namespace ValmeRex
''' <summary>
''' The Advanced Search tab: the company's cheques/vouchers (by cheque date) or deposits (by deposit
''' date) in a date range whose payee or customer name holds the text typed, listed in the grid.
''' </summary>
Public Class AdvancedSearch

#Region "Data Members"
    Dim oBLAccount As New BL.clsAccount
    Dim oBLIssuedChq As New BL.clsIssuedChq_Voucher
    Dim oBLDeposit As New BL.clsDepositDetail

    Dim dtResult As New DataTable
#End Region

    Private Sub AdvancedSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtFromDate.Value = Today.Date
            dtToDate.Value = Today.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If dtFromDate.Value.Date > dtToDate.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtFromDate.Focus()
                Exit Sub
            End If

            Dim nameCol As String
            If rdoDeposit.IsChecked Then
                dtResult = oBLDeposit.SelectDepositReceiptByDate(dtFromDate.Value.Date, dtToDate.Value.Date, CompID)
                nameCol = "Customer"
            Else
                dtResult = New DataTable
                For Each a As DataRow In oBLAccount.SelectByCompID(CompID).Rows
                    dtResult.Merge(oBLIssuedChq.SelectForRecon(dtFromDate.Value.Date, dtToDate.Value.Date, CInt(a("AccountID"))))
                Next
                nameCol = "Name"
            End If

            ' An empty name keeps every row of the range.
            Dim part As String = txtName.Text.Trim
            If part.Length > 0 Then
                For Each r As DataRow In dtResult.Select()
                    If IsDBNull(r(nameCol)) OrElse CStr(r(nameCol)).IndexOf(part, StringComparison.OrdinalIgnoreCase) < 0 Then r.Delete()
                Next
                dtResult.AcceptChanges()
            End If

            gvSearch.DataSource = dtResult
            lblCount.Text = dtResult.Rows.Count & " found"
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
