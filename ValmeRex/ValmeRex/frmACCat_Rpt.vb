' Shows a local RDLC report of issued cheques for a date range and company, optionally narrowed to
' one account category. On load, the form applies localized resources, moves the header labels
' onto the picture box, and fills the category list from the category table. Generate checks the
' dates, builds a filter-and-order string, passes it to Rpt_AccontCat, and binds the resulting
' table to the viewer with three display parameters. The chosen dates are then saved to settings.
' Entering the form runs the load logic again.
Imports Microsoft.Reporting.WinForms
Namespace ValmeRex
Public Class frmACCat_Rpt
    Dim oBLACCat As New BL.clsACCategory
    Dim oBLIssuedCheque As New BL.clsIssuedChq_Voucher

    Dim dtACCat As New DataTable
    Dim dtReport As New DataTable
    ''' <summary>
    ''' Holds only a condition and ORDER BY tail that starts with a space, not a full statement. The
    ''' business layer receives it as is.
    ''' </summary>
    Dim strSQL As String

    Public Sub frmACCat_Rpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ChangeLanguage(App_Language)
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33

            ' The dates are set to today both before and after the category list is filled, so
            ' today's date is what the user always sees after load.
            Me.dtFromDate.Value = Today.Date

            Me.dtToDate.Value = Today.Date
            add_ACcat()

            Me.dtFromDate.Value = Today.Date
            Me.dtToDate.Value = Today.Date

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim objCultureInfo As New System.Globalization.CultureInfo(lang)
        Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType())

        'Apply the resources for "$this" (the control's own properties) in the chosen culture.
        resources.ApplyResources(Me, "$this", objCultureInfo)

        ' Only one level of nesting is walked, so controls inside a child panel's own children are
        ' not localized.
        For Each oControl As Control In Me.Controls

            'for panels, picture boxes ,radpanels loop their child controls.
            If TypeOf (oControl) Is Panel Or TypeOf (oControl) Is Telerik.WinControls.UI.RadPanel Or TypeOf (oControl) Is PictureBox Then
                For Each cControl As Control In oControl.Controls

                    'Pass the particular child control, the key (name of the control), and
                    'the culture to be used.
                    resources.ApplyResources(cControl, cControl.Name, objCultureInfo)
                Next
            End If

            ' Each top-level control, container or not, also gets its own resources after its
            ' children.
            resources.ApplyResources(oControl, oControl.Name, objCultureInfo)

        Next

    End Sub

    Private Sub add_ACcat()
        dtACCat.Clear()
        dtACCat = oBLACCat.SelectAll()
        Me.ddlACCat.Items.Clear()

        ' "All" sits at index 0 and is compared by text in btnGenerate_Click. A category actually
        ' named "All" would therefore produce no category filter.
        Me.ddlACCat.Items.Add("All")
        For i As Integer = 0 To Me.dtACCat.Rows.Count - 1
            ' Column 1 of the category table is taken as the display name.
            Me.ddlACCat.Items.Add(Me.dtACCat.Rows(i).Item(1))
        Next

        Me.ddlACCat.SelectedIndex = 0


    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            ' Only the date parts are compared, so equal From and To dates pass.
            If Me.dtFromDate.Value.Date > Me.dtToDate.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                Me.dtFromDate.Focus()
                Exit Sub
            End If
            Me.dtReport.Clear()
            If Me.ddlACCat.Text = "All" Then

                ' Invariant-culture MM/dd/yyyy keeps the month first whatever the user's locale,
                ' as the #...# date literals expect.
                strSQL = " IssuedDate between #" & dtFromDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & dtToDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and CompID=" & CompID & " order by IssuedDate"
            Else
                ' Single quotes are doubled so a name containing an apostrophe stays inside the
                ' quoted literal.
                strSQL = " IssuedDate between #" & dtFromDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & dtToDate.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and CompID=" & CompID & " and CatName='" & Replace(ddlACCat.Text, "'", "''") & "'  order by IssuedDate"
            End If

            dtReport = oBLIssuedCheque.Rpt_AccontCat(strSQL)

            rdlcViewer.ProcessingMode = ProcessingMode.Local
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\Report_AccountCat.rdlc"
            Dim rptDataSource As New ReportDataSource()
            ' This name must match the dataset name defined in Report_AccountCat.rdlc, or the
            ' report finds no data.
            rptDataSource.Name = "ValmeRex"
            rptDataSource.Value = dtReport
            rdlcViewer.LocalReport.DataSources.Clear()
            rdlcViewer.LocalReport.DataSources.Add(rptDataSource)

            ''___ Set Report Paratmeter
            Dim rptProperty As ReportParameter
            ' These display strings use the current culture's month abbreviations, unlike the
            ' invariant filter dates.
            Dim repPeriod As New ReportParameter("FromDate", dtFromDate.Value.Date.ToString("dd-MMM-yyyy"))
            Dim repPeriodA As New ReportParameter("ToDate", dtToDate.Value.Date.ToString("dd-MMM-yyyy"))
            rptProperty = New ReportParameter("ACCat", Me.ddlACCat.Text)
            rdlcViewer.LocalReport.SetParameters(New ReportParameter() {repPeriod, repPeriodA, rptProperty})
            rdlcViewer.RefreshReport()

            ''__ Save his setting

            My.Settings.Rpt_Account = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            My.Settings.Save()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub form_close()
        If FrmMainForm.hidepanels = False Then
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()
        Else
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()
        End If

        ' Detaches this form from the main form's second panel after the first panel is shown
        ' again.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ''__ Set Setting
        form_close()
        My.Settings.Rpt_Account = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
        My.Settings.Save()
    End Sub

    Private Sub frmACCat_Rpt_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        ' Each Enter rebuilds the category list, resets the selection to "All", and resets both
        ' dates to today.
        Call frmACCat_Rpt_Load(sender, e)
    End Sub
End Class
End Namespace
