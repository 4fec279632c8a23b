Imports System.ComponentModel
Imports System.IO
Imports System.Security.Cryptography

Namespace ValmeRex
''' <summary>
''' Shows the product's registration status in the About window. On load it first localizes the form
''' and its controls to App_Language. It then shows trial labels unless a License.txt beside the
''' executable exists, producttype is not "Trial", and readFile decrypts that file to non-empty
''' text, which the load handler then checks through the shared input field. Any exception during
''' load or localization is swallowed, leaving the labels as they were.
''' </summary>
Public Class frmAbout
    Dim FILE_NAME As String = Application.StartupPath + "\License.txt"
    Private tempFile() As String
    Private input As String
    Private Sub frmAbout_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            ChangeLanguage(App_Language)
            ' Either condition alone selects the trial labels.
            If Not File.Exists(FILE_NAME) Or producttype = "Trial" Then
                lblRegister.Text = "Not Registered"
                lblProductType.Text = "Trial Version"
                lblRegTo.Text = "DEMO COMPANY"


            Else
                readFile()
                ' An empty file leaves input as Nothing, which VB compares equal to "", so it also
                ' shows trial labels.
                If input = "" Then
                    lblRegister.Text = "Not Registered"
                    lblProductType.Text = "Trial Version"
                    lblRegTo.Text = "DEMO COMPANY"
                Else
                    lblRegister.Text = "Registered"
                    lblProductType.Text = SoftwareType

                    lblRegTo.Text = customername

                End If

            End If
        Catch ex As Exception

        End Try


    End Sub
   Private Sub ChangeLanguage(ByVal lang As String)
        Try
            Language = lang
            Dim culture As New System.Globalization.CultureInfo(lang)
            Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType())

            ' "$this" is the resource prefix for the form's own properties.
            resources.ApplyResources(Me, "$this", culture)
            For Each c As Control In Controls
                ' Controls one level inside a Panel are localized too; deeper nesting is not.
                If TypeOf c Is Panel Then
                    For Each cc As Control In c.Controls
                        resources.ApplyResources(cc, cc.Name, culture)
                    Next
                End If
                resources.ApplyResources(c, c.Name, culture)
            Next
        Catch ex As Exception

        End Try
    End Sub


    Public Sub readFile()


        Dim key() As Byte = Encryption.CreateKey("<license-key-placeholder>")
        Dim IV() As Byte = Encryption.CreateIV("<license-key-placeholder>")
        Dim file As New System.IO.FileInfo(FILE_NAME)
        Dim reader As System.IO.FileStream
        Dim bytes As Byte()
        Dim numBytes As Long
        reader = file.OpenRead()
        numBytes = reader.Length
        If numBytes > 0 Then

            ' VB array bounds are inclusive, so a 16-byte file gives indices 0 to 15.
            bytes = New Byte(CInt(numBytes - 1)) {}
            reader.Read(bytes, 0, CInt(numBytes))
            reader.Close()
            input = EncryptStream.Decrypt(bytes, key, IV)
            ' Decrypted text "A*B" splits into the fields {"A","B"}.
            tempFile = Split(input, "*")
            bytes = Nothing


            reader.Dispose()
        End If

    End Sub

End Class
End Namespace
