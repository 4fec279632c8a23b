Imports Microsoft.Reporting.WinForms
Namespace ValmeRex
''' <summary>
''' The Deposit Report tab: a date range, Generate shows Reports\Report_Deposit.rdlc.
''' </summary>
Public Class frmDepositReport

#Region "Data Members"
    ''' <summary>
    ''' Only Generate uses this to query deposits for the report.
    ''' </summary>
    Dim oBLDeposit As New BL.clsDepositDetail

    ''' <summary>
    ''' Replaced by each Generate with the query result, which becomes the report's only data
    ''' source.
    ''' </summary>
    Dim dtReport As New DataTable
#End Region

    Private Sub frmDepositReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both pickers start at today, so a first Generate covers a single day.
            dtFromDate.Value = Today.Date
            dtToDate.Value = Today.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            ' Only the date parts are compared. When From is later, no query runs and the viewer
            ' keeps its previous report.
            If dtFromDate.Value.Date > dtToDate.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtFromDate.Focus()
                Exit Sub
            End If

            dtReport = oBLDeposit.SelectDepositReceiptByDate(dtFromDate.Value.Date, dtToDate.Value.Date, CompID)

            rdlcViewer.ProcessingMode = ProcessingMode.Local
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\Report_Deposit.rdlc"
            Dim rptDataSource As New ReportDataSource
            ' This name has to match the dataset name in Report_Deposit.rdlc.
            rptDataSource.Name = "ValmeRex"
            rptDataSource.Value = dtReport
            ' Clearing first keeps exactly one data source on the report, however many times
            ' Generate is clicked.
            rdlcViewer.LocalReport.DataSources.Clear()
            rdlcViewer.LocalReport.DataSources.Add(rptDataSource)
            ' The parameters are text with a two-digit day, the current culture's abbreviated
            ' month name and a four-digit year.
            Dim R1 As New ReportParameter("FromDate", dtFromDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R2 As New ReportParameter("ToDate", dtToDate.Value.Date.ToString("dd-MMM-yyyy"))
            rdlcViewer.LocalReport.SetParameters(New ReportParameter() {R1, R2})
            ' This renders with the path, data source and parameters set above, so it has to run
            ' after them.
            rdlcViewer.RefreshReport()
            ' Stored as from-date, "*", to-date, as the other reports store theirs.
            My.Settings.Rpt_Deposit = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
