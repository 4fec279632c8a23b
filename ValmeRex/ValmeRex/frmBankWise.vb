Imports Microsoft.Reporting.WinForms
Namespace ValmeRex
''' <summary>
''' The Bank-Wise Report tab: a date range and a bank account, Generate shows Reports\Report_BankWise.rdlc.
''' </summary>
Public Class frmBankWise

#Region "Data Members"
    ''' <summary>
    ''' oBLIssuedChq gives the report rows; oBLAccount gives the company's accounts for the
    ''' dropdown.
    ''' </summary>
    Dim oBLIssuedChq As New BL.clsIssuedChq_Voucher
    Dim oBLAccount As New BL.clsAccount

    ''' <summary>
    ''' Rows are kept in dropdown order, so ddlAccount.SelectedIndex picks the matching row here
    ''' when the report is generated.
    ''' </summary>
    Dim dtAccount As New DataTable
    Dim dtReport As New DataTable
#End Region

    Private Sub frmBankWise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only accounts of the current CompID are listed, each shown as
            ' BankCode-AccountNumber.
            dtAccount = oBLAccount.SelectByCompID(CompID)
            ddlAccount.Items.Clear()
            For k As Integer = 0 To dtAccount.Rows.Count - 1
                ddlAccount.Items.Add(dtAccount.Rows(k)("BankCode") & "-" & dtAccount.Rows(k)("AccountNumber"))
            Next
            If ddlAccount.Items.Count > 0 Then ddlAccount.SelectedIndex = 0
            dtFromDate.Value = Today.Date
            dtToDate.Value = Today.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            ' Times are dropped before comparing, so the same day in both pickers is accepted.
            If dtFromDate.Value.Date > dtToDate.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtFromDate.Focus()
                Exit Sub
            End If
            ' An empty account list leaves SelectedIndex at -1, which would otherwise index
            ' dtAccount out of range.
            If ddlAccount.SelectedIndex < 0 Then
                MessageBox.Show("Please select a bank account.")
                ddlAccount.Focus()
                Exit Sub
            End If

            ' This uses the same query as the reconciled report, but every returned row is kept,
            ' whatever its ReconStatus.
            dtReport = oBLIssuedChq.SelectForRecon(dtFromDate.Value.Date, dtToDate.Value.Date, CInt(dtAccount.Rows(ddlAccount.SelectedIndex)("AccountID")))

            rdlcViewer.ProcessingMode = ProcessingMode.Local
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\Report_BankWise.rdlc"
            Dim rptDataSource As New ReportDataSource
            ' This name has to match the dataset name in Report_BankWise.rdlc.
            rptDataSource.Name = "ValmeRex"
            rptDataSource.Value = dtReport
            ' Clearing first keeps only the latest table bound when Generate is pressed again.
            rdlcViewer.LocalReport.DataSources.Clear()
            rdlcViewer.LocalReport.DataSources.Add(rptDataSource)
            ' The report must declare FromDate, ToDate and Account; the dates are passed as text,
            ' not as date values.
            Dim R1 As New ReportParameter("FromDate", dtFromDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R2 As New ReportParameter("ToDate", dtToDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R3 As New ReportParameter("Account", ddlAccount.Text)
            rdlcViewer.LocalReport.SetParameters(New ReportParameter() {R1, R2, R3})
            rdlcViewer.RefreshReport()
            ' Stored as from-date, "*", to-date, as the other reports store theirs.
            My.Settings.Rpt_BWise = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
