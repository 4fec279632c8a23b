Imports System.IO
Imports System.Security.Cryptography

Namespace ValmeRex
Public Class frmCPAbout
    ''' <summary>
    ''' The license file is looked up in the application's startup folder, so it is found regardless
    ''' of the current working directory.
    ''' </summary>
    Dim FILE_NAME As String = Application.StartupPath + "\License.txt"
    Dim obj As New clsRetrieveComputerParts
    ''' <summary>
    ''' readFile fills these fields, and frmAbout_Load then reads input to choose the labels it
    ''' shows.
    ''' </summary>
    Dim tempFile() As String, input As String

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = New System.Drawing.Icon(Application.StartupPath & "\" & iconPath)
        Try
            ' Resources are applied before the title is set, so the "About" caption set below
            ' replaces any caption from the resources.
            ChangeLanguage(App_Language)
            Try
                Me.Icon = New System.Drawing.Icon(Application.StartupPath & "\" & iconPath)
                Me.Text = "About " + appName
            Catch ex As Exception
            End Try
            ' A missing license file or a "Trial" product type each show the trial labels without
            ' the file being read.
            If (Not File.Exists(FILE_NAME)) Or producttype = "Trial" Then
                lblRegister.Text = "Not Registered"
                lblProductType.Text = "Trial Version"
                lblRegTo.Text = "DEMO COMPANY"
            Else
                readFile()
                ' An empty license file never sets input, and VB treats a Nothing string as equal
                ' to "", so this branch shows the trial labels.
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
            Dim info As New System.Globalization.CultureInfo(lang)
            Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType())
            resources.ApplyResources(Me, "$this", info)
            ' Only controls directly inside a Panel are reached, one level deep; controls nested
            ' further keep their current resources.
            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is System.Windows.Forms.Panel Then
                    For Each pctrl As Control In ctl.Controls
                        resources.ApplyResources(pctrl, pctrl.Name, info)
                    Next
                End If
                resources.ApplyResources(ctl, ctl.Name, info)
            Next
        Catch ex As Exception

        End Try
    End Sub
    Sub readFile()
        Dim Key() As Byte = Encryption.CreateKey("LICENSE-KEY-PASSPHRASE-PLACEHOLDER")
        Dim IV() As Byte = Encryption.CreateIV("LICENSE-KEY-PASSPHRASE-PLACEHOLDER")

        Dim lnghandle As Long
        Dim fsi As FileInfo = New FileInfo(FILE_NAME)
        Dim fso As FileStream = fsi.OpenRead()
        lnghandle = fso.Length

        ' Nothing converts to 0 for a Long, so this checks that the file has at least one byte.
        If lnghandle > Nothing Then
            Dim bytArray(0 To lnghandle - 1) As Byte
            fso.Read(bytArray, 0, lnghandle)
            fso.Close()
            input = EncryptStream.Decrypt(bytArray, Key, IV)
            ' The decrypted text is split on every "*" (limit -1) into the fields kept in
            ' tempFile.
            tempFile = Split(input, "*", -1)
            bytArray = Nothing
            fso.Dispose()
        End If
    End Sub

End Class
End Namespace
