' Windows Forms screen that adds one payee record. On load it localizes the controls, binds the
' country list from the business layer and wires hover effects onto the Add and Close buttons.
' Clicking Add validates lengths and email format, rejects a trimmed name already found for the
' current company, fills the payee object and inserts it, then clears the fields and reruns the
' load routine. Close removes the form from the main window's panel.
Imports Modal
Imports System.Globalization
Imports System.ComponentModel
Imports System.IO.File

Namespace ValmeRex
Public Class frmAddPayee
    ''' <summary>
    ''' A single payee object is reused for every save, and btnAdd_Click reassigns each property it
    ''' sends before each insert.
    ''' </summary>
    Dim oCust_Payee As New Modal.clsCustomer_Payee
    Dim oBLCountry As New BL.clsCountry
    Dim oBL As New BL.clsCustomer_Payee
    ''' <summary>
    ''' Holds the result of the duplicate-name lookup in btnAdd_Click.
    ''' </summary>
    Dim dt As New DataTable
    Dim dtCountry As New DataTable

    Public Sub frmPayee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ChangeLanguage(App_Language)
            dt.Clear()
            dtCountry.Clear()

            ' The country table is fetched again on every load, so a save also refreshes the list.
            dtCountry = oBLCountry.SelectAll
            ddlCountry.DataSource = dtCountry
            ddlCountry.DisplayMember = "CountryName"
            ' Setting Text after binding shows a placeholder instead of the first country, and
            ' btnAdd_Click compares against this exact string to mean no country was chosen.
            ddlCountry.SelectedIndex = 0
            ddlCountry.Text = "SELECT ....."
            ' frmPayee_Load runs again after every save, so the handlers are removed before being
            ' added. This keeps each one attached once, where a second save would otherwise add
            ' another copy of the hover handlers.
            RemoveHandler btnAdd.MouseMove, AddressOf Label_Over
            RemoveHandler btnAdd.MouseLeave, AddressOf Label_Leave
            RemoveHandler btnClose.MouseMove, AddressOf Label_Over
            RemoveHandler btnClose.MouseLeave, AddressOf Label_Leave
            AddHandler btnAdd.MouseMove, AddressOf Label_Over
            AddHandler btnAdd.MouseLeave, AddressOf Label_Leave
            AddHandler btnClose.MouseMove, AddressOf Label_Over
            AddHandler btnClose.MouseLeave, AddressOf Label_Leave

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies localized resources for the given culture to the form, its direct children and the
    ''' children of lblHeader and pnlButtons. Controls nested deeper are not reached. An unknown
    ''' culture name makes CultureInfo throw, which the load routine's Catch reports.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Dim ci As New System.Globalization.CultureInfo(lang)
        Dim resources As New ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", ci)
        For Each c As Control In Me.Controls
            resources.ApplyResources(c, c.Name, ci)
        Next
        For Each c As Control In lblHeader.Controls
            resources.ApplyResources(c, c.Name, ci)
        Next
        For Each c As Control In pnlButtons.Controls
            resources.ApplyResources(c, c.Name, ci)
        Next
    End Sub


    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, focusing the offending field.
    ''' Returns True only when every check passes.
    ''' </summary>
    Private Function Validate_NullValue() As Boolean
        If Trim(txtName.Text) = "" Then
            MessageBox.Show("Please enter Payee name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
            Return False
        End If
        ' The limit is 249 characters, so 249 passes and 250 is rejected. The empty check above is
        ' trimmed, so a name made only of spaces fails it.
        If txtName.Text.Length > 249 Then
            MessageBox.Show("Payee Name is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Select()
            txtName.Focus()
            Return False
        End If
        If txtAdd1.Text.Length > 249 Then
            MessageBox.Show("Address1 is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAdd1.Select()
            txtAdd1.Focus()
            Return False
        End If
        If txtAdd2.Text.Length > 249 Then
            MessageBox.Show("Address2 is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAdd2.Select()
            txtAdd2.Focus()
            Return False
        End If
        If UCEmail.TextBox.Text.Length > 249 Then
            MessageBox.Show("Email is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCEmail.TextBox.Select()
            UCEmail.TextBox.Focus()
            Return False
        End If
        If UCFax.TextBox.Text.Length > 249 Then
            MessageBox.Show("Fax is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCFax.TextBox.Select()
            UCFax.TextBox.Focus()
            Return False
        End If

        If UCPhone.TextBox.Text.Length > 249 Then
            MessageBox.Show("Phone No is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCPhone.TextBox.Select()
            UCPhone.TextBox.Focus()
            Return False
        End If
        If UCPostalCode.TextBox.Text.Length > 249 Then
            MessageBox.Show("Postal Code is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCPostalCode.TextBox.Select()
            UCPostalCode.TextBox.Focus()
            Return False
        End If

        If Trim(UCEmail.TextBox.Text).Length > 0 Then
            If Not (EmailAddressCheck(UCEmail.TextBox.Text)) Then
                MessageBox.Show("Invalid eMail..", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCEmail.TextBox.Text = ""
                UCEmail.Focus()
                Return False
            Else
                Return True
            End If
        End If
        Return True

    End Function
    ''' <summary>
    ''' Leaves the country box on a different text than the load placeholder, but btnAdd_Click calls
    ''' frmPayee_Load right after, which sets the placeholder again.
    ''' </summary>
    Private Sub Clear_Textbox()
        txtAdd1.Text = ""
        txtAdd2.Text = ""
        ddlCountry.Text = "SELECT COUNTRY ...... "
        txtName.Text = ""
        UCEmail.TextBox.Text = ""
        UCFax.TextBox.Text = ""
        UCPhone.TextBox.Text = ""
        UCPostalCode.TextBox.Text = ""

    End Sub


    ''' <summary>
    ''' Shows a hand cursor and a hover background on the button under the mouse. Exceptions are
    ''' swallowed so a failing image does not disturb mouse handling.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim c As Control = CType(sender, Control)

            Me.Cursor = Cursors.Hand
            ' The image is read from disk on the first mouse move only, and a missing file is
            ' ignored by the Catch.
            c.BackgroundImage = SubMain.ToolbarHoverImage()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Undoes Label_Over by restoring the default cursor and removing the background image.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim c As Control = CType(sender, Control)
            Me.Cursor = Cursors.Default
            c.BackgroundImage = Nothing
            c.BackColor = Color.Transparent
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any exception from the lookup or the insert is reported in a message, and the form is
    ''' left as it was.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' A shared payee is saved with CompID 0. The duplicate lookup below still searches by
            ' the current company's CompID.
            If chkShare.Checked Then
                oCust_Payee.CompID = 0
            Else
                oCust_Payee.CompID = CompID
            End If
            If Validate_NullValue() Then
                Dim CName As String
                CName = Trim(txtName.Text)

                dt = oBL.Payee_SelectByNameComp(CName, CompID)

                ' On a duplicate, the name box is cleared and nothing is inserted.
                If dt.Rows.Count > 0 Then
                    MessageBox.Show("Payee Name already exist.Please enter different name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtName.Text = ""
                    Exit Sub
                End If
                If txtName.Text = "" Then
                    MessageBox.Show("Please type payee name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else

                    ' The name is saved trimmed, the same form the duplicate lookup used.
                    oCust_Payee.Name = CName
                End If

                oCust_Payee.Address1 = txtAdd1.Text
                oCust_Payee.Address2 = txtAdd2.Text

                oCust_Payee.Email = UCEmail.TextBox.Text
                oCust_Payee.PhoneNumber = UCPhone.TextBox.Text
                oCust_Payee.PostalCode = UCPostalCode.TextBox.Text

                ' The load placeholder maps to an empty country, while any other text, including
                ' typed text, is saved as it stands.
                If ddlCountry.Text = "SELECT ....." Then
                    oCust_Payee.Country = ""
                Else
                    oCust_Payee.Country = ddlCountry.Text
                End If
                oCust_Payee.FaxNumber = UCFax.TextBox.Text
                ' Every record from this form is saved with type "Payee".
                oCust_Payee.Type = "Payee"
                oBL.DBInsert(oCust_Payee)

                MessageBox.Show("Payee information has been saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Clear_Textbox()

                ' Rerunning load re-fetches countries, restores the placeholder and re-wires the
                ' hover handlers once each.
                frmPayee_Load(sender, e)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub



    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The form is only taken out of the main window's SplitPanel2, and Controls.Remove does
        ' not dispose it.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub frmAddPayee_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter

    End Sub

    Private Sub UCEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles UCEmail.Load

    End Sub

    ' Function to check the validity of an Email address
    Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        Dim pattern As String = "^[\w+\-][\w\.+\-]*@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(emailAddress, pattern)
        If emailAddressMatch.Success Then
            EmailAddressCheck = True
        Else
            EmailAddressCheck = False
        End If
    End Function
End Class
End Namespace
