Namespace ValmeRex
''' <summary>
''' The login dialog SubMain.Main shows after the splash screen. A user of the chosen company with
''' the matching password sets authenticated, Login_lang and the session state of SubMain.
''' </summary>
Public Class FrmLogin
    ''' <summary>
    ''' Becomes True only at the end of a successful btnLogin_Click. Cancel or closing the window
    ''' leaves it False.
    ''' </summary>
    Public authenticated As Boolean = False
    Public Login_lang As String = "en-US"
    Dim oBLCompany As New BL.clsCompany
    Dim oBLUser As New BL.clsUser
    Dim objDLUserRights As New DL.clsUserRights
    Dim oBLLoginConfig As New BL.clsLoginConfig
    Dim objLogin As New Modal.clsLoginConfig
    Dim dtCompany As New DataTable
    ' Culture names of the ddlLanguage items, in their order.
    Dim languages() As String = {"en-US", "fr-FR", "zh-CHS"}

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while loading is ignored. The form keeps whatever was filled so far and
        ' shows no message.
        Try
            If appName <> "" Then Me.Text = "Login - " & appName
            ddlLanguage.SelectedIndex = 0
            ' Kept in a field because btnLogin_Click later looks up the chosen company's Country
            ' in this table.
            dtCompany = oBLCompany.SelectAll()
            ddlCompany.DataSource = dtCompany
            ddlCompany.DisplayMember = "CompanyName"
            ddlCompany.ValueMember = "CompID"
            ' A remembered login fills the fields again.
            Dim dt As DataTable = oBLLoginConfig.SelectAll()
            ' Only the first login config row is read, and only when its Remember flag is set.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 AndAlso CBool(dt.Rows(0).Item("Remember")) Then
                ' Assigning Text selects the company by its display name.
                ddlCompany.Text = dt.Rows(0).Item("CompanyName").ToString
                txtUserName.Text = dt.Rows(0).Item("UserName").ToString
                txtPassword.Text = dt.Rows(0).Item("Password").ToString
                chkRemember.Checked = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            ' SelectedValue is Nothing when the company list failed to load or is empty.
            If ddlCompany.SelectedValue Is Nothing Then
                MessageBox.Show("Please select company.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf txtUserName.Text.Trim = "" Then
                MessageBox.Show("Please enter user name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtUserName.Focus()
                Exit Sub
            End If
            ' The user is found by company and trimmed name, but the password below is compared
            ' untrimmed. An unknown user and a wrong password give the same message.
            Dim dtUser As DataTable = oBLUser.SelectUser(CInt(ddlCompany.SelectedValue), txtUserName.Text.Trim)
            If dtUser Is Nothing OrElse dtUser.Rows.Count = 0 OrElse dtUser.Rows(0).Item("Password").ToString <> txtPassword.Text Then
                MessageBox.Show("Invalid user name or password.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPassword.Text = ""
                txtPassword.Focus()
                Exit Sub
            End If
            ' A DBNull Active value counts as active. Only an explicit false blocks the login.
            If Not IsDBNull(dtUser.Rows(0).Item("Active")) AndAlso Not CBool(dtUser.Rows(0).Item("Active")) Then
                MessageBox.Show("This user is not active.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Older databases get the newer User_Rights columns before any screen reads them.
            objDLUserRights.check_User_Right()

            ' Session globals are set only after every check has passed, so a failed attempt
            ' leaves them unchanged.
            CompID = CInt(ddlCompany.SelectedValue)
            Company = ddlCompany.Text
            LoginName = txtUserName.Text.Trim
            ' The filter becomes, for example, "CompID=3". If no row matches or the column is
            ' absent, Comp_Country keeps its earlier value.
            Dim drCompany() As DataRow = dtCompany.Select("CompID=" & CompID)
            If drCompany.Length > 0 AndAlso dtCompany.Columns.Contains("Country") Then
                Comp_Country = drCompany(0).Item("Country").ToString
            End If
            user_type = dtUser.Rows(0).Item("UserType").ToString
            ' Keeps the type the user logged in with, separate from user_type.
            original_user_type = user_type
            allowSignature = dtUser.Rows(0).Item("AllowSignature").ToString
            ' Math.Max turns an index of -1 (no selection) into 0, giving "en-US". Index 2 gives
            ' "zh-CHS".
            Login_lang = languages(Math.Max(ddlLanguage.SelectedIndex, 0))
            App_Language = Login_lang

            ' Runs before authenticated is set. Its own errors are swallowed, so a failed save
            ' does not block the login.
            saveLoginConfig()
            authenticated = True
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps company, user name and password for the next start when Remember me is ticked, and
    ''' clears them when it is not.
    ''' </summary>
    Private Sub saveLoginConfig()
        Try
            ' Both flags follow the checkbox, so unticking it turns off the remembered login for
            ' the next start.
            objLogin.Remember = chkRemember.Checked
            objLogin.LoginDefault = chkRemember.Checked
            If chkRemember.Checked Then
                objLogin.CompanyName = ddlCompany.Text
                objLogin.UserName = txtUserName.Text.Trim
                objLogin.Password = txtPassword.Text
            Else
                ' Stored values are blanked as well, so no old credentials remain after Remember
                ' is cleared.
                objLogin.CompanyName = ""
                objLogin.UserName = ""
                objLogin.Password = ""
            End If
            ' Writes the config through the business layer. Any exception is ignored by the empty
            ' Catch.
            oBLLoginConfig.DBUpdate(objLogin)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Set explicitly so the caller sees a cancelled login even if an earlier attempt changed
        ' the field.
        authenticated = False
        Me.Close()
    End Sub
End Class
End Namespace
