' Lets the user choose an Access database file, saves it and a Jet connection string built from it
' to the application settings, and then ends the program so the next start uses them. The caller
' sets FormName through get_FormName before the form loads. When FormName is "Login", loading
' closes the login and splash forms, and declining the change ends the program instead of
' returning.
Imports System.Configuration

Namespace ValmeRex
Public Class frmConnectionString
    Dim strselectfile As String
    Dim strNewConnection As String
    ''' <summary>
    ''' Only the value "Login" changes behaviour, both in Load and when the user declines a change.
    ''' </summary>
    Public FormName As String

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Try
            ' Shown from the splash's worker thread, where Mono's Application.Exit does not end the
            ' main thread: End ends the program, here and after a change.
            Application.Exit()
            End
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frmConnectionString_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' If the icon file cannot be loaded, the form keeps its default icon.
            Me.Icon = New Icon(Application.StartupPath & "\" & SubMain.iconPath)
        Catch ex As Exception

        End Try
        Try
            If FormName = "Login" Then
                FrmLogin.Close()
                SplashScreen2.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub get_FormName(ByVal strForm As String)
        Try
            FormName = strForm
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        Try
            With opDialog
                ' With FilterIndex 1 the dialog first lists *.mdb files; the second entry lists
                ' *.accdb files.
                .Filter = "Microsoft Access files 2003 (*.mdb)|*.mdb|Microsoft Access files 2003 (*.mdb)|*.accdb"
                .FilterIndex = 1
                .Title = "Browse Database File"
            End With
            ' If the dialog is cancelled, the text box and strselectfile keep their earlier
            ' values.
            If opDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                strselectfile = opDialog.FileName
                txtLocation.Text = strselectfile
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChange.Click
        Try
            ' With an empty path nothing is saved and the form stays open.
            If txtLocation.Text = "" Then
                MessageBox.Show("Please select database you want to connect.", appName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                If MessageBox.Show("ValmeRex will close automatically after changing Connection. Are you sure you want to change?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The data source is the text box contents, whether picked with Browse or typed,
                    ' held in strselectfile.
                    strselectfile = txtLocation.Text
                    strNewConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strselectfile & ";Jet OLEDB:Database Password=<DB_PASSWORD>"

                    Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                    My.Settings.dbPath = strselectfile
                    My.Settings.strconn = strNewConnection
                    ' Save writes dbPath and strconn, so they are read back on the next start
                    ' rather than by this run.
                    My.Settings.Save()

                    My.Settings.Reload()
                    Application.Exit()
                    End
                Else
                    ' Login and splash were closed in Load, so declining here leaves no way back
                    ' and the program ends; opened from elsewhere, the form simply stays open.
                    If FormName = "Login" Then
                        Application.Exit()
                        End
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
