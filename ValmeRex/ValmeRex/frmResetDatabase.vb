Namespace ValmeRex
''' <summary>
''' Reset Database tab of the main window: after the user ticks that the database is backed up and
''' confirms, the logged-in company's issued cheques, vouchers and deposits are removed
''' (BL.clsResetDatabase).
''' </summary>
Public Class frmResetDatabase
    Dim oBLReset As New BL.clsResetDatabase

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            If chkConfirm.Checked = False Then
                MessageBox.Show("Please back up the database first and tick the box.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If MessageBox.Show("All cheques, vouchers and deposits of " & SubMain.Company & " will be removed. Are you sure?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                oBLReset.DBReset(SubMain.CompID)
                MessageBox.Show("Database is reset.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                chkConfirm.Checked = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
