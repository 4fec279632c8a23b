Imports Microsoft.Reporting.WinForms
Namespace ValmeRex
''' <summary>
''' The Cheque Book Report tab: a date range and a bank account and its cheque book, Generate shows Reports\Report_ChequeBook.rdlc.
''' </summary>
Public Class frmChequeBook_Rpt

#Region "Data Members"
    Dim oBLIssuedChq As New BL.clsIssuedChq_Voucher
    Dim oBLAccount As New BL.clsAccount
    Dim oBLChequeBook As New BL.clsChequeBook

    ''' <summary>
    ''' These tables hold the rows behind ddlAccount and ddlChequeBook in the same order, so a
    ''' combo's SelectedIndex is used directly as a row index. Refilling a combo without its table
    ''' would break this match.
    ''' </summary>
    Dim dtAccount As New DataTable
    Dim dtBook As New DataTable
    Dim dtReport As New DataTable
#End Region

    Private Sub frmChequeBook_Rpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtAccount = oBLAccount.SelectByCompID(CompID)
            ddlAccount.Items.Clear()
            For k As Integer = 0 To dtAccount.Rows.Count - 1
                ddlAccount.Items.Add(dtAccount.Rows(k)("BankCode") & "-" & dtAccount.Rows(k)("AccountNumber"))
            Next
            ' add_ChequeBook reads ddlAccount.SelectedIndex, so the account must be selected
            ' first. With no accounts, the book list stays empty.
            If ddlAccount.Items.Count > 0 Then ddlAccount.SelectedIndex = 0
            add_ChequeBook()
            dtFromDate.Value = Today.Date
            dtToDate.Value = Today.Date
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>The books of the chosen account (in use), by name.</summary>
    Private Sub add_ChequeBook()
        ' A new empty table is assigned before the early exit, so dtBook never keeps the previous
        ' account's books after the combo is cleared.
        dtBook = New DataTable
        ddlChequeBook.Items.Clear()
        If ddlAccount.SelectedIndex < 0 Then Exit Sub
        dtBook = oBLChequeBook.SelectByAccountID(CInt(dtAccount.Rows(ddlAccount.SelectedIndex)("AccountID")))
        For k As Integer = 0 To dtBook.Rows.Count - 1
            ddlChequeBook.Items.Add(dtBook.Rows(k)("BookName"))
        Next
        If ddlChequeBook.Items.Count > 0 Then ddlChequeBook.SelectedIndex = 0
    End Sub

    Private Sub ddlAccount_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlAccount.SelectedIndexChanged
        Try
            add_ChequeBook()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            ' Only the date parts are compared, so an equal from and to date is accepted.
            If dtFromDate.Value.Date > dtToDate.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtFromDate.Focus()
                Exit Sub
            End If
            If ddlAccount.SelectedIndex < 0 Then
                MessageBox.Show("Please select a bank account.")
                ddlAccount.Focus()
                Exit Sub
            End If
            If ddlChequeBook.SelectedIndex < 0 Then
                MessageBox.Show("Please select a cheque book.")
                ddlChequeBook.Focus()
                Exit Sub
            End If

            ' All cheques of the chosen account and book are fetched here, and the date range is
            ' applied afterwards in memory.
            dtReport = oBLIssuedChq.BI_SelectbyAcctID(CInt(dtAccount.Rows(ddlAccount.SelectedIndex)("AccountID")), CInt(dtBook.Rows(ddlChequeBook.SelectedIndex)("CheqBookID")))
            ' Select() returns an array of rows, so rows can be marked deleted while looping over
            ' it. Rows with no IssuedDate are always dropped. For a range of 1 to 10, a cheque
            ' issued on day 11 is deleted and one issued on day 10 is kept.
            For Each r As DataRow In dtReport.Select()
                If IsDBNull(r("IssuedDate")) OrElse CDate(r("IssuedDate")).Date < dtFromDate.Value.Date OrElse CDate(r("IssuedDate")).Date > dtToDate.Value.Date Then r.Delete()
            Next
            ' AcceptChanges removes the rows marked deleted, so the report receives only rows
            ' inside the range.
            dtReport.AcceptChanges()

            rdlcViewer.ProcessingMode = ProcessingMode.Local
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\Report_ChequeBook.rdlc"
            Dim rptDataSource As New ReportDataSource
            ' This name has to match the dataset name in Report_ChequeBook.rdlc.
            rptDataSource.Name = "ValmeRex"
            rptDataSource.Value = dtReport
            ' Clearing first stops a data source from an earlier Generate from staying attached
            ' next to the new one.
            rdlcViewer.LocalReport.DataSources.Clear()
            rdlcViewer.LocalReport.DataSources.Add(rptDataSource)
            ' These parameter names must match the parameters defined in the report. The dates are
            ' passed as text in day, short month name, year form.
            Dim R1 As New ReportParameter("FromDate", dtFromDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R2 As New ReportParameter("ToDate", dtToDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R3 As New ReportParameter("Account", ddlAccount.Text)
            Dim R4 As New ReportParameter("ChequeBook", ddlChequeBook.Text)
            rdlcViewer.LocalReport.SetParameters(New ReportParameter() {R1, R2, R3, R4})
            rdlcViewer.RefreshReport()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
