Imports System.Text.RegularExpressions

Namespace ValmeRex
''' <summary>
''' Edit Payee tab of the main window (the main window opens this class under the caption
''' "Edit Payee"): pick a payee of the logged-in company or a shared one (CompID 0), change or
''' delete it; Delete needs the user's Delete_Payee right. frmEditPayee is the same screen for
''' customers, under the caption "Edit Customer".
''' </summary>
Public Class frmEditCust
    ''' <summary>
    ''' Set by a derived class's constructor, which runs before Load. The captions, messages, the
    ''' Cust_ or Payee_ lookups and the rights column read in Load all follow strType.
    ''' </summary>
    Protected strType As String = "Payee"
    ''' <summary>
    ''' Name of the column in the user's rights row whose value turns the Delete button on.
    ''' </summary>
    Protected strDeleteRight As String = "Delete_Payee"
    ''' <summary>
    ''' Reused on every update. Each of the fields set in btnUpdate_Click is assigned again before
    ''' each save.
    ''' </summary>
    Dim oCust_Payee As New Modal.clsCustomer_Payee
    Dim oBL As New BL.clsCustomer_Payee
    Dim oBLCountry As New BL.clsCountry
    Dim oBLUserRights As New BL.clsUserRights
    ''' <summary>
    ''' The rows behind ddlName. SelectedRow finds the chosen ID in this table, so it must stay the
    ''' table the list is bound to.
    ''' </summary>
    Dim dtList As New DataTable

    Private Sub frmEditCust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblHeader1.Text = "EDIT " & strType.ToUpper
            lblSelect.Text = "Select " & strType
            lblName.Text = strType & " Name"
            chkShare.Text = "Share this " & strType.ToLower & " with all companies"
            ddlCountry.DataSource = oBLCountry.SelectAll
            ddlCountry.DisplayMember = "CountryName"
            Fill_List()
            ' Any failure in this Try leaves Delete disabled. That includes a missing rights row,
            ' a null right that CBool cannot convert, or an earlier failure such as loading
            ' countries.
            btnDelete.Enabled = CBool(oBLUserRights.SelectbyUserID(SubMain.LoginName).Rows(0).Item(strDeleteRight))
        Catch ex As Exception
            btnDelete.Enabled = False
        End Try
    End Sub

    ' The company's rows of this type and the shared ones (CompID 0).
    Private Sub Fill_List()
        ' Reloaded after every update and delete, so renamed, re-shared and removed rows show at
        ' once.
        dtList = SelectByComp(SubMain.CompID)
        ddlName.DataSource = dtList
        ddlName.DisplayMember = "Name"
        ddlName.ValueMember = "ID"
        ' Starts with nothing chosen. The selection handler exits when there is no row, so
        ' Clear_Textbox empties the fields itself.
        ddlName.SelectedIndex = -1
        Clear_Textbox()
    End Sub

    Private Function SelectByComp(ByVal intCompID As Integer) As DataTable
        ' Only the exact text "Customer" picks the customer lookups. Any other strType uses the
        ' payee methods.
        If strType = "Customer" Then Return oBL.Cust_SelectByCompID(intCompID)
        Return oBL.Payee_SelectByCompID(intCompID)
    End Function

    Private Function SelectByNameComp(ByVal strName As String, ByVal intCompID As Integer) As DataTable
        If strType = "Customer" Then Return oBL.Cust_SelectByNameComp(strName, intCompID)
        Return oBL.Payee_SelectByNameComp(strName, intCompID)
    End Function

    Private Function SelectedRow() As DataRow
        ' No selection, as after Fill_List sets SelectedIndex to -1, gives Nothing. Callers treat
        ' that as "nothing chosen".
        If ddlName.SelectedValue Is Nothing OrElse IsDBNull(ddlName.SelectedValue) Then Return Nothing
        ' The row is found by its ID in dtList rather than taken from the bound item. An ID
        ' missing from the table gives Nothing.
        Dim rows() As DataRow = dtList.Select("ID=" & CInt(ddlName.SelectedValue))
        If rows.Length = 0 Then Return Nothing
        Return rows(0)
    End Function

    Private Sub ddlName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ddlName.SelectedIndexChanged
        Try
            Dim row As DataRow = SelectedRow()
            If row Is Nothing Then Exit Sub
            txtName.Text = row("Name").ToString
            txtAdd1.Text = row("Address1").ToString
            txtAdd2.Text = row("Address2").ToString
            ddlCountry.Text = row("Country").ToString
            UCPostalCode.TextBox.Text = row("PostalCode").ToString
            UCPhone.TextBox.Text = row("PhoneNumber").ToString
            UCFax.TextBox.Text = row("FaxNumber").ToString
            UCEmail.TextBox.Text = row("Email").ToString
            ' A row with CompID 0 is shared, so the box shows checked. Errors while filling are
            ' swallowed, and any field not yet reached keeps its old text.
            chkShare.Checked = (CInt(row("CompID")) = 0)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Clear_Textbox()
        txtName.Text = ""
        txtAdd1.Text = ""
        txtAdd2.Text = ""
        ddlCountry.Text = ""
        UCPostalCode.TextBox.Text = ""
        UCPhone.TextBox.Text = ""
        UCFax.TextBox.Text = ""
        UCEmail.TextBox.Text = ""
        chkShare.Checked = False
    End Sub

    Private Function Validate_NullValue(ByVal row As DataRow) As Boolean
        If row Is Nothing Then
            MessageBox.Show("Please select a " & strType.ToLower & ".", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ddlName.Focus()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            MessageBox.Show("Please enter " & strType & " name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
            Return False
        End If
        ' Another row of this type with the same name in the company or shared, as Add Payee and Add Customer look it up.
        For Each dup As DataRow In SelectByNameComp(txtName.Text.Trim, SubMain.CompID).Rows
            If CInt(dup("ID")) <> CInt(row("ID")) Then
                MessageBox.Show(strType & " Name already exist.Please enter different name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtName.Focus()
                Return False
            End If
        Next
        If UCEmail.TextBox.Text.Trim.Length > 0 Then
            Dim pattern As String = "^[\w+\-][\w\.+\-]*@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            If Not Regex.Match(UCEmail.TextBox.Text, pattern).Success Then
                MessageBox.Show("Invalid eMail..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCEmail.Focus()
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            Dim row As DataRow = SelectedRow()
            If Not Validate_NullValue(row) Then Exit Sub
            ' The ID comes from the stored row; every other value comes from the edit fields.
            oCust_Payee.ID = CInt(row("ID"))
            oCust_Payee.Name = txtName.Text.Trim
            ' Checked stores CompID 0 and shares the row. Unchecked gives it the logged-in
            ' company's ID, so unchecking a shared row moves it to this company.
            oCust_Payee.CompID = If(chkShare.Checked, 0, SubMain.CompID)
            oCust_Payee.Address1 = txtAdd1.Text
            oCust_Payee.Address2 = txtAdd2.Text
            oCust_Payee.Country = ddlCountry.Text
            oCust_Payee.PostalCode = UCPostalCode.TextBox.Text
            oCust_Payee.PhoneNumber = UCPhone.TextBox.Text
            oCust_Payee.FaxNumber = UCFax.TextBox.Text
            oCust_Payee.Email = UCEmail.TextBox.Text
            ' A failure here goes to the catch, which shows the message and skips the reload, so
            ' the edited text stays on screen.
            oBL.DBUpdate(oCust_Payee)
            MessageBox.Show(strType & " information has been updated successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Fill_List()
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim row As DataRow = SelectedRow()
            If row Is Nothing Then
                MessageBox.Show("Please select a " & strType.ToLower & ".", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Only Yes continues. The name in the question comes from the stored row, not from the
            ' text box.
            If MessageBox.Show("Delete " & strType.ToLower & " " & row("Name").ToString & "?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            oBL.DBDelete(CInt(row("ID")))
            MessageBox.Show(strType & " has been deleted.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Fill_List()
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Removes this screen from the main window's SplitPanel2 rather than closing a separate
        ' window.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
