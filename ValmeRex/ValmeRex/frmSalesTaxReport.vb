Imports Microsoft.Reporting.WinForms
Namespace ValmeRex
''' <summary>
''' The Sales Tax Report tab: a date range, Generate shows Reports\Report_SalesTax.rdlc.
''' </summary>
Public Class frmSalesTaxReport

#Region "Data Members"
    ''' <summary>
    ''' The business-layer object whose SelectbyCompID supplies the report rows; each Generate click
    ''' reuses it.
    ''' </summary>
    Dim oBLIssuedChq As New BL.clsIssuedChq_Voucher

    ''' <summary>
    ''' Holds the filtered rows that are bound to the viewer; each Generate click replaces it.
    ''' </summary>
    Dim dtReport As New DataTable
#End Region

    Private Sub frmSalesTaxReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both pickers start on today, so an immediate Generate covers a single day.
            dtFromDate.Value = Today.Date
            dtToDate.Value = Today.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            ' Only the date parts are compared, so the time of day is ignored and equal dates are
            ' accepted as a one-day range.
            If dtFromDate.Value.Date > dtToDate.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtFromDate.Focus()
                Exit Sub
            End If

            ' The company's vouchers issued in the range that carry tax.
            dtReport = oBLIssuedChq.SelectbyCompID(CompID)
            ' Select() returns an array of the rows, so deleting a row inside the loop does not
            ' disturb the iteration as walking Rows directly would.
            For Each r As DataRow In dtReport.Select()
                ' A row is dropped if it has no date, falls outside the inclusive range, or has no
                ' tax or zero tax. For a range of the 1st to the 10th, a row on the 10th with tax
                ' 5 stays; a row on the 11th, or one with tax 0, goes.
                If IsDBNull(r("IssuedDate")) OrElse CDate(r("IssuedDate")).Date < dtFromDate.Value.Date OrElse CDate(r("IssuedDate")).Date > dtToDate.Value.Date _
                   OrElse IsDBNull(r("TotalTax")) OrElse CDbl(r("TotalTax")) = 0 Then r.Delete()
            Next
            ' This commits the deletions, so the viewer sees only the rows that were kept.
            dtReport.AcceptChanges()

            rdlcViewer.ProcessingMode = ProcessingMode.Local
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\Report_SalesTax.rdlc"
            Dim rptDataSource As New ReportDataSource
            ' This name has to match the dataset name in Report_SalesTax.rdlc.
            rptDataSource.Name = "ValmeRex"
            rptDataSource.Value = dtReport
            ' The old source is cleared first so that repeated clicks do not stack data sources.
            rdlcViewer.LocalReport.DataSources.Clear()
            rdlcViewer.LocalReport.DataSources.Add(rptDataSource)
            ' Both parameter names must exist in the rdlc. The dates are passed as preformatted
            ' text.
            Dim R1 As New ReportParameter("FromDate", dtFromDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R2 As New ReportParameter("ToDate", dtToDate.Value.Date.ToString("dd-MMM-yyyy"))
            rdlcViewer.LocalReport.SetParameters(New ReportParameter() {R1, R2})
            rdlcViewer.RefreshReport()
            ' Stored as from-date, "*", to-date, as the other reports store theirs.
            My.Settings.Rpt_SalesTax = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            ' Concatenating a Date with & uses the current culture's short date format for both
            ' halves.
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
