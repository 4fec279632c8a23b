Imports Microsoft.Reporting.WinForms
Namespace ValmeRex
''' <summary>
''' The Postdated Cheque Report tab: a date range, Generate shows Reports\Report_PostDateChq.rdlc.
''' </summary>
Public Class frmPostDateChq

#Region "Data Members"
    Dim oBLIssuedChq As New BL.clsIssuedChq_Voucher
    Dim oBLAccount As New BL.clsAccount

    Dim dtReport As New DataTable
#End Region

    Private Sub frmPostDateChq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both ends start at today, so Generate on a fresh tab reports a single day.
            dtFromDate.Value = Today.Date
            dtToDate.Value = Today.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            ' The range may be a single day; only a from-date after the to-date is refused.
            If dtFromDate.Value.Date > dtToDate.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtFromDate.Focus()
                Exit Sub
            End If

            ' The company's cheques dated in the range whose cheque date lies after the day they
            ' were issued.
            dtReport = New DataTable
            ' Rows from SelectForRecon for each of the company's accounts are merged into one
            ' table.
            For Each a As DataRow In oBLAccount.SelectByCompID(CompID).Rows
                dtReport.Merge(oBLIssuedChq.SelectForRecon(dtFromDate.Value.Date, dtToDate.Value.Date, CInt(a("AccountID"))))
            Next
            ' Select() returns a snapshot array, so rows can be marked deleted inside the loop. A
            ' cheque issued on the 3rd and dated the 10th is kept. One dated the same day as
            ' issued, or earlier, or missing either date, is removed.
            For Each r As DataRow In dtReport.Select()
                If IsDBNull(r("ChequeDate")) OrElse IsDBNull(r("IssuedDate")) OrElse CDate(r("ChequeDate")).Date <= CDate(r("IssuedDate")).Date Then r.Delete()
            Next
            ' AcceptChanges removes the rows marked deleted, so the report never sees them.
            dtReport.AcceptChanges()

            rdlcViewer.ProcessingMode = ProcessingMode.Local
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\Report_PostDateChq.rdlc"
            Dim rptDataSource As New ReportDataSource
            ' This name has to match the dataset name in Report_PostDateChq.rdlc.
            rptDataSource.Name = "ValmeRex"
            rptDataSource.Value = dtReport
            rdlcViewer.LocalReport.DataSources.Clear()
            rdlcViewer.LocalReport.DataSources.Add(rptDataSource)
            ' Both parameters are passed as dd-MMM-yyyy text, not as dates.
            Dim R1 As New ReportParameter("FromDate", dtFromDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R2 As New ReportParameter("ToDate", dtToDate.Value.Date.ToString("dd-MMM-yyyy"))
            rdlcViewer.LocalReport.SetParameters(New ReportParameter() {R1, R2})
            rdlcViewer.RefreshReport()
            ' Stored as from-date, "*", to-date, as the other reports store theirs.
            My.Settings.Rpt_PostDChq = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            ' Save keeps the range in the user settings after the application closes.
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
