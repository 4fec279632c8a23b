Namespace ValmeRex
''' <summary>
''' Other Setting tab of the main window: the logged-in user's BackupPrompt (asked to back up on exit)
''' and Save_User_Form (open tabs come back at the next login) in User_Rights, saved through
''' BL.clsUserRights.
''' </summary>
Public Class frmOtherSetting
    Dim oBLUserRights As New BL.clsUserRights

    Private Sub frmOtherSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dt As DataTable = oBLUserRights.SelectbyUserID(SubMain.LoginName)
            If dt.Rows.Count > 0 Then
                chkBackupPrompt.Checked = CBool(dt.Rows(0)("BackupPrompt"))
                chkSaveUserForm.Checked = CBool(dt.Rows(0)("Save_User_Form"))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            oBLUserRights.DBUpdateBackupPrompt(chkBackupPrompt.Checked, SubMain.LoginName)
            oBLUserRights.DBUpdateSave_User_Form(chkSaveUserForm.Checked, SubMain.LoginName)
            MessageBox.Show("Setting is saved.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
