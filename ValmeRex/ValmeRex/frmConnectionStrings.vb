' Lets the user point the application at an Access database file, then saves the new path and
' connection string to user settings and restarts so they take effect. Browse fills the location
' box through a file dialog. Change reads whatever the box holds, typed or picked, builds a Jet
' OLE DB connection string around it, saves and restarts. get_FormName must be called before the
' form loads so Load knows whether it was opened from the login screen.
Imports System.Configuration
Namespace ValmeRex
Public Class frmConnectionStrings
    Dim strselectfile As String
    Dim strNewConnection As String
   
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try

            ' OPEN DIALOG BOX FOR SELECTING DATABASE FILE
            With Me.opDialog
                .Filter = "Microsoft Access files 2003 (*.mdb)|*.mdb|Microsoft Access files 2003 (*.mdb)|*.accdb"
                ' FilterIndex is 1-based, so the first filter entry is the one preselected.
                .FilterIndex = 1
                .Title = "Browse Database File"
            End With

            'SELECTED DATABASE FILE DISPLAY ON TEXT BOX 
            If opDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strselectfile = opDialog.FileName
                txtLocation.Text = strselectfile
                ' Cancel is enabled only when the dialog returned a non-empty path.
                If txtLocation.Text.Length > 0 Then
                    btnCancel.Enabled = True
                Else
                    btnCancel.Enabled = False
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    Public FormName As String
    ''' <summary>
    ''' Load reads FormName once, so this must run before the form is first shown.
    ''' </summary>
    Public Sub get_FormName(ByVal strForm As String)
        Try
            FormName = strForm
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Try

            ' Only an empty box is rejected; a path that does not exist still passes here.
            If txtLocation.Text = "" Then
                MessageBox.Show("Please select database you want to connect.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("ValmeRex will close automatically after changing Connection. Are you sure you want to change?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The data source comes from the text box contents, whether typed or picked in
                ' Browse.
                strselectfile = txtLocation.Text
                strNewConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strselectfile & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
                Dim conf As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                My.Settings.dbPath = strselectfile
                My.Settings.strconn = strNewConnection
                ' Save writes the settings before Restart ends this process, so the new instance
                ' starts with dbPath and strconn already updated.
                My.Settings.Save()
                My.Settings.Reload()
                Application.Restart()
            Else
                Exit Sub

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub frmConnectionStrings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception

        End Try
        Try
            ' The match is exact and case-sensitive; any other value, or Nothing, leaves the login
            ' and splash forms open.
            If FormName = "Login" Then
                FrmLogin.Close()
                SplashScreen2.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
