' Shows a payee-wise report of issued cheques for a chosen date range. On load, the form applies
' the current language's resources, fills the payee list for the current company and resets both
' dates to today. The Generate button checks the range and builds a filter string. It sends the
' filter to the cheque business object, binds the returned table to a local RDLC report, and
' remembers the range in the settings. Closing gives the main form's left panel back and removes
' this form from the right panel.
Imports DL
Namespace ValmeRex
Public Class frmPayee_Wise

#Region "Data Members"
    Dim oBLPayee As New BL.clsCustomer_Payee
    Dim oBLIssuedChq As New BL.clsIssuedChq_Voucher

    Dim dtPayee As New DataTable
    Dim dtReport As New DataTable

    Dim strSQL As String

#End Region

    Sub frmPayee_Wise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Resources reach the form, its direct controls and one level of children inside
            ' panels and picture boxes; controls nested deeper keep their text.
            ChangeLanguage(SubMain.App_Language)
            ' Putting the labels inside the picture box lets them draw over its image; their
            ' positions are relative to it.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100 : lblHeader1.Top = 15
            lblHearder2.Left = 100 : lblHearder2.Top = 33

            add_payee()

            dtFromDate.Value = Today.Date
            dtToDate.Value = Today.Date

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region "Language"

    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim culture As New System.Globalization.CultureInfo(lang)
        Dim res As New System.ComponentModel.ComponentResourceManager(Me.GetType)
        res.ApplyResources(Me, "$this", culture)
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Or TypeOf ctl Is PictureBox Then
                For Each ctl2 As Control In ctl.Controls
                    res.ApplyResources(ctl2, ctl2.Name, culture)
                Next
            End If
            res.ApplyResources(ctl, ctl.Name, culture)
        Next
    End Sub
#End Region


    Private Sub add_payee()
        Try
            dtPayee.Clear()
            ' The previous table is cleared and then replaced by the company's payees; the "Name"
            ' column fills the list.
            dtPayee = oBLPayee.Payee_SelectByCompID(CompID)

            ddlPayee.Items.Clear()
            For k As Integer = 0 To dtPayee.Rows.Count - 1

                ddlPayee.Items.Add(dtPayee.Rows(k)("Name"))
            Next
            ' With no payees, index 0 raises an error that the empty Catch below swallows, so the
            ' list stays empty.
            ddlPayee.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            Dim dtFrom As Date = dtFromDate.Value.Date
            Dim dtTo As Date = dtToDate.Value

            ' Only the date parts are compared, so the same day on both pickers passes whatever
            ' the time.
            If dtFrom > dtTo.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtFromDate.Focus()
                Exit Sub
            End If

            dtReport.Clear()
            ' "All" filters on IssuedDate for every payee; a named payee filters on ChequeDate.
            ' Doubling apostrophes keeps a name like A'B inside its quotes as 'A''B'.
            If ddlPayee.Text = "All" Then
                ' Dates are written month first in the invariant culture inside # marks, so day 5
                ' of month 3 becomes #03/05/yyyy# on any machine locale.
                strSQL = "IssuedDate between #" & dtFromDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & _
                        "# and #" & dtToDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and CompID=" & CompID & " order by IssuedDate"
            Else
                strSQL = "Name='" & ddlPayee.Text.Replace("'", "''") & "' and ChequeDate between #" & dtFromDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & _
                       "# and #" & dtToDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and CompID=" & CompID & " order by ChequeDate"
            End If


            dtReport = oBLIssuedChq.Rpt_PayeeWise(strSQL)

            Me.rdlcViewer.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
            Me.rdlcViewer.LocalReport.ReportPath = Application.StartupPath + "\Reports\Report_PayeeWise.rdlc"
            Dim rptDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
            ' The data source name has to match the dataset name defined in the RDLC file;
            ' clearing first stops repeated clicks from piling up sources.
            rptDataSource.Name = "ValmeRex"
            rptDataSource.Value = dtReport
            Me.rdlcViewer.LocalReport.DataSources.Clear()
            Me.rdlcViewer.LocalReport.DataSources.Add(rptDataSource)

            Dim R3 As New Microsoft.Reporting.WinForms.ReportParameter("Payee", ddlPayee.Text)
            Dim R1 As New Microsoft.Reporting.WinForms.ReportParameter("FromDate", dtFromDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim R2 As New Microsoft.Reporting.WinForms.ReportParameter("ToDate", dtToDate.Value.Date.ToString("dd-MMM-yyyy"))

            ' Parameters are set before RefreshReport so the render uses this payee and range.
            Me.rdlcViewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {R1, R2, R3})

            Me.rdlcViewer.RefreshReport()
            ' The range is kept as "from*to" in settings, saved only after a report renders
            ' without error.
            My.Settings.Rpt_PWise = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FrmMainForm.hidepanels = False Then
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()

        Else
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()

        End If
        ' Removing the form from the right panel hides it; showPanel1 records that the left panel
        ' is visible again.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
        FrmMainForm.showPanel1 = True
        My.Settings.Rpt_PWise = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
        My.Settings.Save()
    End Sub

    Private Sub frmPayee_Wise_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' Each time the form gets focus, the whole load runs again: the payee list is refilled and
        ' both dates go back to today.
        Call frmPayee_Wise_Load(sender, e)
    End Sub
End Class
End Namespace
