' Collects a new customer's details in a form hosted inside the main window's split panel, checks
' them, and saves them through the business layer as a record whose Type is "Customer". Loading
' applies the app language, fills the country list from the database and wires hover effects on
' the two toolbar buttons. A save runs the length checks, a duplicate-name lookup and an email
' pattern test in that order, and stops at the first failure. On success it clears the boxes and
' runs the load routine again, so the form is ready for the next entry.
Imports BL
Imports Modal
Imports System.Text.RegularExpressions
Imports System.Globalization

Namespace ValmeRex
Public Class frmAddCustomer
    ''' <summary>
    ''' One customer object is reused for every save, and each save overwrites every field it sends,
    ''' including the company ID.
    ''' </summary>
    Dim oCust_Payee As New Modal.clsCustomer_Payee
    Dim oBLCountry As New BL.clsCountry
    Dim oBL As New BL.clsCustomer_Payee
    ''' <summary>
    ''' Holds the result of the duplicate-name lookup in btnAdd_Click.
    ''' </summary>
    Dim dt As New DataTable
    Dim dtCountry As New DataTable
    Public Sub frmAddCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ChangeLanguage(SubMain.App_Language)

            dt.Clear()
            dtCountry.Clear()
            ' Clear empties the old table, but the field is then pointed at the new table that
            ' SelectAll returns.
            dtCountry = oBLCountry.SelectAll

            ddlCountry.DataSource = dtCountry
            ddlCountry.DisplayMember = "CountryName"
            ' With no country rows, setting index 0 throws, so the catch at the end shows the
            ' message and the hover handlers are left unwired. The next line replaces the text
            ' with the placeholder that btnAdd_Click reads as no country.
            ddlCountry.SelectedIndex = 0
            ddlCountry.Text = "SELECT ....."
            ' A missing button image leaves the button without it; the rest of the load goes on.
            Try
                Dim oldImage As Image = btnAdd.Image
                btnAdd.Image = Image.FromFile(Application.StartupPath & "\Image\ToolBar\add.png")
                ' The old image is disposed after the swap because this method runs again after
                ' each save, and each run loads a fresh image from disk.
                If oldImage IsNot Nothing Then oldImage.Dispose()
            Catch exImage As Exception
            End Try

            ' Every save calls this method, so the handlers are removed before being added
            ' again to keep one subscription each.
            RemoveHandler btnAdd.MouseMove, AddressOf Label_Over
            RemoveHandler btnAdd.MouseLeave, AddressOf Label_Leave
            RemoveHandler btnClose.MouseMove, AddressOf Label_Over
            RemoveHandler btnClose.MouseLeave, AddressOf Label_Leave
            AddHandler btnAdd.MouseMove, AddressOf Label_Over
            AddHandler btnAdd.MouseLeave, AddressOf Label_Leave
            AddHandler btnClose.MouseMove, AddressOf Label_Over
            AddHandler btnClose.MouseLeave, AddressOf Label_Leave
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' lang must be a culture name that CultureInfo accepts, or the constructor throws into the
    ''' load handler's catch. Resources are applied to the form itself, to its direct controls and
    ''' to the direct children of pnlButtons and lblHeader; controls nested deeper are not visited
    ''' here.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Dim culture As New CultureInfo(lang)
        Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", culture)
        For Each ctl As Object In Me.Controls
            resources.ApplyResources(ctl, ctl.Name, culture)
        Next

        For Each ctl As Object In pnlButtons.Controls
            resources.ApplyResources(ctl, ctl.Name, culture)
        Next

        For Each ctl As Object In lblHeader.Controls
            resources.ApplyResources(ctl, ctl.Name, culture)
        Next

    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message, moves focus to the
    ''' offending box and returns False. The name is trimmed only for the blank test, so "   " is
    ''' rejected. Every limit allows 249 characters, so a 250-character address is refused and a
    ''' 249-character one passes.
    ''' </summary>
    Private Function Validate_NullValue() As Boolean
        If Trim(txtCustName.Text) = "" Then
            MessageBox.Show("Please enter Customer name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCustName.Focus()
            Return False
        ElseIf txtCustName.Text.Length > 249 Then
            MessageBox.Show("Customer Name is too big to save in Database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCustName.Select()
            txtCustName.Focus()
            Return False
        ElseIf txtAdd1.Text.Length > 249 Then
            MessageBox.Show("Address1 is too big to save in Database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAdd1.Select()
            txtAdd1.Focus()
            Return False
        ElseIf txtAdd2.Text.Length > 249 Then
            MessageBox.Show("Address2 is too big to save in Database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAdd2.Select()
            txtAdd2.Focus()
            Return False
        ElseIf UCEmail.TextBox.Text.Length > 249 Then
            MessageBox.Show("Email is too big to save in Database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCEmail.TextBox.Select()
            UCEmail.TextBox.Focus()
            Return False
        ElseIf UCFax.TextBox.Text.Length > 249 Then
            MessageBox.Show("Fax is too big to save in Database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCFax.TextBox.Select()
            UCFax.TextBox.Focus()
            Return False

        ElseIf UCPhone.TextBox.Text.Length > 249 Then
            MessageBox.Show("Phone No is too big to save in Database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCPhone.TextBox.Select()
            UCPhone.TextBox.Focus()
            Return False

        ElseIf UCPostalCode.TextBox.Text.Length > 249 Then
            MessageBox.Show("Postal Code is too big to save in Database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCPostalCode.TextBox.Select()
            UCPostalCode.TextBox.Focus()
            Return False

        Else
            Return True
        End If
    End Function
    Private Sub Clear_Textbox()
        txtAdd1.Text = ""
        txtAdd2.Text = ""
        ' After a save, the load call that follows replaces this text with the "SELECT ....."
        ' placeholder.
        ddlCountry.Text = "SELECT COUNTRY ...... "
        txtCustName.Text = ""

        UCEmail.TextBox.Text = ""
        UCFax.TextBox.Text = ""

        UCPhone.TextBox.Text = ""
        UCPostalCode.TextBox.Text = ""
    End Sub

    ''' <summary>
    ''' Any failure, such as a sender that is not a Control, is swallowed, so a hover raises no
    ''' error.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim lbl As Control = CType(sender, Control)
            Me.Cursor = Cursors.Hand
            ' The file is read on the first MouseMove only; a missing file is ignored.
            lbl.BackgroundImage = SubMain.ToolbarHoverImage()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Undoes Label_Over by restoring the default cursor, removing the background image and making
    ''' the back colour transparent.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim lbl As Control = CType(sender, Control)
            Me.Cursor = Cursors.Default
            lbl.BackgroundImage = Nothing
            lbl.BackColor = Color.Transparent
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Closing removes this form from the main form's second split panel.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' A checked Share box stores company ID 0 instead of the current company's ID.
            If chkShare.Checked = True Then
                oCust_Payee.CompID = 0
            Else
                oCust_Payee.CompID = SubMain.CompID
            End If

            If Validate_NullValue() = True Then
                Dim strName As String
                strName = txtCustName.Text
                If strName.Contains(txtCustName.Text) Then
                    ' Single quotes are doubled for the lookup, so Joe's Cafe is searched for as
                    ' Joe''s Cafe. The Contains test compares the text with itself, so it passes.
                    strName = Replace(strName, "'", "''")
                End If
                ' The lookup is scoped to SubMain.CompID even when Share is checked. A match
                ' clears the name box and stops the save.
                dt = oBL.Cust_SelectByNameComp(strName, SubMain.CompID)
                If dt.Rows.Count > 0 Then
                    MessageBox.Show("Customer Name already exist.Please enter different name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCustName.Text = ""
                    Exit Sub
                End If

                If txtCustName.Text = "" Then
                    MessageBox.Show("Please type customer name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If UCEmail.TextBox.Text.Length > 0 Then
                    Dim pattern As String = "^[\w+\-][\w\.+\-]*@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"

                    Dim emailMatch As Match = Regex.Match(UCEmail.TextBox.Text, pattern)
                    If Not emailMatch.Success Then
                        MessageBox.Show("Invalid email..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Exit Sub
                    End If

                End If

                oCust_Payee.Name = txtCustName.Text
                oCust_Payee.Address1 = txtAdd1.Text
                oCust_Payee.Address2 = txtAdd2.Text
                oCust_Payee.Email = UCEmail.TextBox.Text
                oCust_Payee.PhoneNumber = UCPhone.TextBox.Text
                oCust_Payee.PostalCode = UCPostalCode.TextBox.Text
                ' The placeholder text set in the load handler is saved as an empty country.
                If ddlCountry.Text = "SELECT ....." Then
                    oCust_Payee.Country = ""
                Else
                    oCust_Payee.Country = ddlCountry.Text
                End If
                oCust_Payee.FaxNumber = UCFax.TextBox.Text
                oCust_Payee.Type = "Customer"
                ' Any exception from here on is reported, and skips the success message and the
                ' clearing.
                oBL.DBInsert(oCust_Payee)
                MessageBox.Show("Customer information has been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Clear_Textbox()
                ' Reloading applies the language again, fetches the countries again and puts the
                ' placeholder back in the country box.
                frmAddCustomer_Load(sender, e)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmAddCustomer_Enter(sender As Object, e As EventArgs) Handles Me.Enter

    End Sub
    Private Sub UCEmail_Leave(sender As Object, e As EventArgs) Handles UCEmail.Leave

    End Sub

End Class
End Namespace
