' Copies the application's Access database file to a location the user picks, as a backup. On load
' the form applies resources for the current language and positions the header labels. Browse
' fills the destination box through a save dialog, and Backup reads that box, closes the shared
' connection and copies the file. The form is hosted inside the main form's split panel, so
' closing it means removing it from there.
Namespace GUI
Public Class frmBackupDB
    Private dbName As String = "dbValmeRex.mdb"
    Private dbOldPath As String = Application.StartupPath & "\Database\dbValmeRex.mdb"
    Private dbNewPath As String = "C:\dbValmeRex" & Date.Now.ToString("yyyyMMdd") & ".mdb"
    Dim oDL As New DL.clsConnectDB
    Private Sub frmBackupDB_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            '------change language-----'
            Try
                ChangeLanguage(SubMain.App_Language)
            Catch exLang As Exception
                MessageBox.Show(exLang.Message)
            End Try
            '-----------------------'

            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1

            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33

            ' Shows only the file name, while copying reads from dbOldPath.
            txtBackupDB.Text = dbName
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    Private Sub ChangeLanguage(ByVal lang As String)
        GUI.SubMain.Language = lang
        '--- Set Language for Form ----'
        Dim rm As System.ComponentModel.ComponentResourceManager
        Dim culture As New System.Globalization.CultureInfo(lang)

        ' Resources are looked up by control name, so a renamed control no longer gets translated
        ' text.
        rm = New System.ComponentModel.ComponentResourceManager(Me.GetType())
        rm.ApplyResources(Me, "$this", culture)
        For Each ctl As Control In pBody.Controls
            rm.ApplyResources(ctl, ctl.Name, culture)
        Next
        For Each ctl As Control In pButton.Controls
            rm.ApplyResources(ctl, ctl.Name, culture)
        Next
        ' Reaches top-level controls and one level inside panels and picture boxes, which includes
        ' the re-parented header labels; controls nested deeper are not visited.
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Or TypeOf ctl Is PictureBox Then
                For Each ctlSub As Control In ctl.Controls
                    rm.ApplyResources(ctlSub, ctlSub.Name, culture)
                Next
            End If
            rm.ApplyResources(ctl, ctl.Name, culture)
        Next
        '------------------------------'
    End Sub
    Private Sub btnBackup_Click(sender As System.Object, e As System.EventArgs) Handles btnBackup.Click
        Try
            ' If the source file is missing or no destination is chosen, nothing happens and no
            ' message appears.
            If IO.File.Exists(dbOldPath) Then
                ' The shared connection is closed first so the database file is not held open
                ' during the copy.
                If oDL.conn.State = ConnectionState.Open Then oDL.conn.Close()
                If txtDBLocation.Text <> "" Then
                    ' The destination comes from the text box that Browse fills, and clearing it
                    ' afterwards means the next backup needs a new location.
                    FileCopy(dbOldPath, txtDBLocation.Text)
                    MessageBox.Show("Database is backup successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtDBLocation.Text = ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        Try
            ' Turning off the existence check allows naming a new file, while the path check still
            ' requires an existing folder.
            saveDialog.CheckFileExists = False
            saveDialog.CheckPathExists = True
            saveDialog.FileName = "dbValmeRex" & Date.Now.ToString("yyyyMMdd") & ".mdb"
            saveDialog.Filter = "Microsoft Access Database (*.mdb)|*.mdb"
            If saveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                dbNewPath = saveDialog.FileName
                txtDBLocation.Text = dbNewPath
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        ' Removing the form from the host panel is how it closes.
        FrmMainForm.SplitPanel2.Controls.Remove((Me))
    End Sub
End Class
End Namespace
