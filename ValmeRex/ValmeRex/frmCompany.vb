Imports Telerik.WinControls.UI

Namespace ValmeRex
''' <summary>
''' Edit Company tab of the main window: the details of the logged-in company (SubMain.CompID) as
''' the Company table holds them, saved through BL.clsCompany.
''' </summary>
Public Class frmCompany
    Dim oBLCompany As New BL.clsCompany
    Dim oBLCountry As New BL.clsCountry
    Dim oBLAmountFormat As New BL.clsAmountFormat
    Dim objCompany As New Modal.clsCompany

    ''' <summary>
    ''' Only the first row returned for SubMain.CompID is read; when none comes back, the text boxes
    ''' stay blank and both drop-downs keep whatever selection binding gave them.
    ''' </summary>
    Private Sub frmCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ddlCountry.DataSource = oBLCountry.SelectAll
            ddlCountry.DisplayMember = "CountryName"
            ' Country is bound with the name as both display and value, so the country is stored
            ' and restored as plain text rather than as an ID.
            ddlCountry.ValueMember = "CountryName"
            Dim dtFormat As DataTable = oBLAmountFormat.SelectAllFormat
            ddlAmountFormat.DataSource = dtFormat
            ddlAmountFormat.DisplayMember = "FormatName"
            ddlAmountFormat.ValueMember = "FormatID"

            Dim dt As DataTable = oBLCompany.SelectByID(SubMain.CompID)
            If dt.Rows.Count > 0 Then
                txtCompanyName.Text = dt.Rows(0)("CompanyName").ToString
                txtAddress1.Text = dt.Rows(0)("Address1").ToString
                txtAddress2.Text = dt.Rows(0)("Address2").ToString
                txtPhone.Text = dt.Rows(0)("Phone").ToString
                txtFax.Text = dt.Rows(0)("Fax").ToString
                txtPostalCode.Text = dt.Rows(0)("PostalCode").ToString
                txtEmail.Text = dt.Rows(0)("Email").ToString
                txtTaxRef1.Text = dt.Rows(0)("TaxReference1").ToString
                txtTaxRef2.Text = dt.Rows(0)("TaxReference2").ToString
                txtTaxRef3.Text = dt.Rows(0)("TaxReference3").ToString
                ' Setting Text picks the list item whose name matches the stored country.
                ddlCountry.Text = dt.Rows(0)("Country").ToString
                ' Val turns an empty or non-numeric AmountFormatID into 0, so the filter never
                ' throws; for example "3" gives "FormatID=3", and a row is selected only if that
                ' format exists in the loaded table.
                Dim rowFormat() As DataRow = dtFormat.Select("FormatID=" & Val(dt.Rows(0)("AmountFormatID").ToString))
                If rowFormat.Length > 0 Then ddlAmountFormat.SelectedValue = rowFormat(0)("FormatID")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' Only the name is required; all other fields are saved as typed, blanks included.
            If txtCompanyName.Text.Trim = "" Then
                MessageBox.Show("Please enter Company Name...", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCompanyName.Focus()
                Exit Sub
            End If
            ' The name must be unique across companies, ignoring case and skipping this company's
            ' own row; for example, saving "ACME" while another CompID holds "Acme" is refused.
            For Each row As DataRow In oBLCompany.SelectAll.Rows
                If CInt(row("CompID")) <> SubMain.CompID And String.Equals(row("CompanyName").ToString, txtCompanyName.Text.Trim, StringComparison.OrdinalIgnoreCase) Then
                    MessageBox.Show("Company Name already created. Please type another name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next

            objCompany.CompID = SubMain.CompID
            objCompany.CompanyName = txtCompanyName.Text.Trim
            ' With no amount format selected, format ID 1 is saved.
            objCompany.AmountFormatID = If(ddlAmountFormat.SelectedValue Is Nothing, 1, CInt(ddlAmountFormat.SelectedValue))
            objCompany.Address1 = txtAddress1.Text
            objCompany.Address2 = txtAddress2.Text
            objCompany.Phone = txtPhone.Text
            objCompany.Fax = txtFax.Text
            objCompany.PostalCode = txtPostalCode.Text
            objCompany.Email = txtEmail.Text
            objCompany.TaxReference1 = txtTaxRef1.Text
            objCompany.TaxReference2 = txtTaxRef2.Text
            objCompany.TaxReference3 = txtTaxRef3.Text
            objCompany.Country = ddlCountry.Text
            ' The same objCompany instance is refilled field by field on each click before being
            ' passed to the update.
            oBLCompany.DBUpdate(objCompany)
            ' The session-wide SubMain values are refreshed only after DBUpdate returns, so a
            ' failed save leaves them unchanged.
            SubMain.Company = objCompany.CompanyName
            SubMain.Comp_Country = objCompany.Country
            MessageBox.Show("Record is updated successfully in database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Errors from the lookup or the update are shown here; load errors, by contrast, are
            ' swallowed silently.
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing detaches this form from the main window's right-hand panel instead of calling
        ' Close.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
