' Creates login accounts, one for each company checked in the tree. Load fills the tree from
' company rows and pre-checks the current CompID. The tree can be changed only when CompID is 1.
' Load also applies localized resources and wires hover effects on the buttons. On Add, check_null
' validates the inputs and requires a checked node. The name is then matched against existing user
' names, and the shared objUser is filled and inserted once per checked company.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Class frmAddUser
    Dim oBLCompany As New BL.clsCompany
    Dim oBLUser As New BL.clsUser
    Dim dtCompany As New DataTable
    Dim dtUser As New DataTable
    ''' <summary>
    ''' One instance reused for every insert, so each loop pass overwrites all its fields before
    ''' calling DBInsert.
    ''' </summary>
    Dim objUser As New Modal.clsUser
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' Reloaded on each click so that names saved earlier in this session are caught by the
            ' duplicate check.
            dtUser = oBLUser.SelectName()

            If check_null() = True Then
                Dim strName As Object = txtUserName.Text
                If strName.Contains(txtUserName.Text) = True Then
                    ' Doubles apostrophes so the name can sit inside the quoted DataTable.Select
                    ' filter, e.g. O'Neil becomes O''Neil.
                    strName = Replace(strName, "'", "''")
                End If
                Dim rowCheck() As DataRow = dtUser.Select("UserName='" & strName & "'")
                ' Leaves the inputs filled so the user can change the name and retry.
                If rowCheck.Length > 0 Then
                    MessageBox.Show("User name is already in used. Please use different user name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                For Each rd As RadTreeNode In tvCompany.Nodes
                    If rd.Checked = True Then
                        objUser.UserName = txtUserName.Text
                        ' check_null has already ensured this equals txtPassword.
                        objUser.Password = txtConfirmPassword.Text
                        ' Node values hold column 0 of the company rows, so this is the company
                        ' id.
                        objUser.CompID = CInt(rd.Value)
                        objUser.Active = True
                        objUser.UserType = "Maker"
                        objUser.AllowSignature = "FALSE"
                        oBLUser.DBInsert(objUser)
                    End If
                Next
                MessageBox.Show("User is saved successfully in database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Only the text boxes are cleared; the company checks stay as they were.
                txtUserName.Text = ""
                txtPassword.Text = ""
                txtConfirmPassword.Text = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False at the first failing rule after showing its message, so only one error appears
    ''' per click.
    ''' </summary>
    Private Function check_null() As Boolean
        If Trim(txtUserName.Text) = "" Then
            MessageBox.Show("Please enter user name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf txtPassword.Text = "" Then
            MessageBox.Show("Please enter password.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf txtConfirmPassword.Text = "" Then
            MessageBox.Show("Please enter confirm password.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf txtPassword.Text.Equals(txtConfirmPassword.Text) = False Then
            MessageBox.Show("Password and confirm password not same.Please enter again.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf check_nodes() = "" Then
            MessageBox.Show("Please choose company for use.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Walks every root node and keeps overwriting str, so the result is the text of the last
    ''' checked node, or an empty string when none is checked.
    ''' </summary>
    Private Function check_nodes() As String
        Dim functionReturnValue As String = Nothing
        Try
            Dim str As String = ""
            For Each rd As RadTreeNode In tvCompany.Nodes
                If rd.Checked = True Then
                    str = rd.Text
                End If
            Next
            functionReturnValue = str
        Catch ex As Exception

        End Try
        Return functionReturnValue
    End Function
    ''' <summary>
    ''' Shared by both buttons; sender identifies which control to highlight.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim lbl As Control = DirectCast(sender, Control)
            Me.Cursor = Cursors.Hand
            lbl.BackgroundImage = SubMain.ToolbarHoverImage()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim lbl As Control = DirectCast(sender, Control)
            Me.Cursor = Cursors.Default
            lbl.BackgroundImage = Nothing
            lbl.BackColor = Color.Transparent
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmAddUser_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectAll
            tvCompany.Nodes.Clear()
            txtUserName.Text = ""
            txtConfirmPassword.Text = ""
            txtPassword.Text = ""
            For i As Integer = 0 To dtCompany.Rows.Count - 1
                Dim node As New RadTreeNode()
                ' Column 1 is shown as the label, and column 0 becomes the value later parsed with
                ' CInt.
                node.Text = dtCompany.Rows(i)(1).ToString
                node.Value = dtCompany.Rows(i)(0).ToString
                node.CheckType = CheckType.CheckBox
                tvCompany.Nodes.Add(node)
                ' Pre-checks the company the current session belongs to.
                If node.Value = CompID Then
                    node.Checked = True
                End If
            Next
            ' Other CompID values lock the tree and Select All, so users are created only for the
            ' pre-checked company.
            If CompID = 1 Then
                tvCompany.Enabled = True
                chkSelectAll.Enabled = True
            Else
                tvCompany.Enabled = False
                chkSelectAll.Enabled = False
            End If

            ' An invalid language name makes CultureInfo throw, which surfaces through the catch
            ' below.
            ChangeLanguage(App_Language)
            AddHandler btnAdd.MouseMove, AddressOf Label_Over
            AddHandler btnAdd.MouseLeave, AddressOf Label_Leave
            AddHandler btnClose.MouseMove, AddressOf Label_Over
            AddHandler btnClose.MouseLeave, AddressOf Label_Leave
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang

        Dim culture As New System.Globalization.CultureInfo(lang)
        Dim res As New System.ComponentModel.ComponentResourceManager(Me.GetType())

        res.ApplyResources(Me, "$this", culture)
        ' Resources reach the form's direct children and the children of pButton and lblHeader,
        ' not deeper nested controls.
        For Each ctl As Control In Me.Controls
            res.ApplyResources(ctl, ctl.Name, culture)
        Next ctl
        For Each ctl As Control In pButton.Controls
            res.ApplyResources(ctl, ctl.Name, culture)
        Next ctl
        For Each ctl As Control In lblHeader.Controls
            res.ApplyResources(ctl, ctl.Name, culture)
        Next ctl

    End Sub

    ''' <summary>
    ''' Turning the toggle off also clears node selection as well as the checks.
    ''' </summary>
    Private Sub chkSelectAll_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkSelectAll.ToggleStateChanged
        Try
            If chkSelectAll.ToggleState = Enumerations.ToggleState.On Then
                For Each rd As RadTreeNode In tvCompany.Nodes
                    rd.Checked = True
                Next
            Else
                For Each rd As RadTreeNode In tvCompany.Nodes
                    rd.Checked = False
                    rd.Selected = False
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
