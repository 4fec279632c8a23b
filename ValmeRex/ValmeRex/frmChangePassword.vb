Namespace ValmeRex
''' <summary>
''' Change Password tab of the main window: the logged-in user (SubMain.LoginName, SubMain.CompID)
''' gives the old password and a new one twice; the Users row is saved through BL.clsUser.DBUpdate.
''' </summary>
Public Class frmChangePassword
    Dim oBLUser As New BL.clsUser
    Dim objUser As New Modal.clsUser

    ''' <summary>
    ''' The checks run in a fixed order, and the first one that fails ends the handler. Both fields
    ''' must be filled, the new text must equal the confirmation, and the old text must match the
    ''' stored row. Only after all three pass is anything written. For example, new "x1" with
    ''' confirmation "x2" stops at the second check.
    ''' </summary>
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Try
            ' Or evaluates both sides. Either empty field stops here.
            If txtOldPassword.Text = "" Or txtNewPassword.Text = "" Then
                MessageBox.Show("Please enter the old and the new password.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If txtNewPassword.Text <> txtConfirmPassword.Text Then
                MessageBox.Show("The new password and its confirmation are not the same.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtConfirmPassword.Focus()
                Exit Sub
            End If
            ' Row 0 of this result is the logged-in user. It is used both to verify the old
            ' password and to supply the fields that stay unchanged.
            Dim dt As DataTable = oBLUser.SelectUser(SubMain.CompID, SubMain.LoginName)
            ' OrElse keeps row 0 from being read when no row comes back. The match is a plain,
            ' case-sensitive string comparison.
            If dt.Rows.Count = 0 OrElse dt.Rows(0)("Password").ToString <> txtOldPassword.Text Then
                MessageBox.Show("The old password is not correct.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOldPassword.Focus()
                Exit Sub
            End If

            objUser.UserName = SubMain.LoginName
            objUser.CompID = SubMain.CompID
            objUser.Password = txtNewPassword.Text
            ' These fields are copied from the stored row so that only Password differs in the
            ' object passed to DBUpdate. A DBNull Active value makes CBool throw, which lands in
            ' the catch.
            objUser.UserType = dt.Rows(0)("UserType").ToString
            objUser.Active = CBool(dt.Rows(0)("Active"))
            objUser.AllowSignature = dt.Rows(0)("AllowSignature").ToString
            oBLUser.DBUpdate(objUser)
            MessageBox.Show("Password is changed.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The fields are cleared only after a successful update. On any error they keep their
            ' text.
            txtOldPassword.Text = "" : txtNewPassword.Text = "" : txtConfirmPassword.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
