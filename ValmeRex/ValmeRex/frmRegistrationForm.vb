Imports System.Security.Cryptography
Imports System.IO
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.Data.SqlClient


Namespace ValmeRex
''' <summary>
''' Registers the application with a remote activation service and keeps the result as an encrypted
''' license file in the startup folder. On load, the form reads that file unless it is missing or
''' producttype is "Trial". It splits the decrypted text on "*" and shows either the registered
''' details or the registration panels. The register button checks network reachability, sends the
''' entered code with machine identifiers to the service, and branches on the returned Status. On
''' success it fills producttype, customername and supportexpDate, which writeToFile encrypts back
''' into the file, so the field order readFile sees depends on writeToFile.
''' </summary>
Public Class frmRegistrationForm

    Dim strConnectionString As String
    Dim conn As SqlConnection
    Dim adpSQL As SqlDataAdapter
    Dim cmdSQL As SqlCommand
    Dim dtSelect As New DataTable
    Dim strSQL As String

    Dim MachineName As String
    Dim HardDiskID As String
    Dim obj As New clsRetrieveComputerParts
    Dim protype As String
    Dim custname As String
    Dim supportexpDate As Date
    Dim dsRegistration As New DataSet
    Dim regCount As Integer

    Dim FILE_NAME As String = Application.StartupPath + "\License.txt"
    Dim tempOutput As String
    Dim output As String
    ''' <summary>
    ''' Fields of the last decrypted license, in writeToFile's order: 0 product code, 1 customer
    ''' name, 2 support expiry, 3 volume serial.
    ''' </summary>
    Dim tempFile() As String
    ''' <summary>
    ''' Remains Nothing when no file was read or the file was empty; VB treats Nothing = "" as True,
    ''' so Load then shows the registration panels.
    ''' </summary>
    Dim input As String
    Private Sub frmRegistrationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Or evaluates both operands, so a missing file and a Trial product type each skip
            ' reading and leave input empty.
            If Not File.Exists(FILE_NAME) Or producttype = "Trial" Then
                pAfter.Visible = False
                gReg.Visible = True
                pInfo.Visible = True
            Else
                Call readFile()
            End If
            ' Example: decrypted text "ENTP*Name*date*serial" gives tempFile(0) = "ENTP" and the
            ' label "Enterprise"; an unrecognised code leaves the label text unchanged.
            If Not input = "" Then
                protype = tempFile(0).ToString
                custname = tempFile(1).ToString
                If protype.ToUpper = "ENTP" Then
                    lblProductType.Text = "Enterprise"
                ElseIf protype.ToUpper = "PROF" Then
                    lblProductType.Text = "Professional"
                ElseIf protype.ToUpper = "LITE" Then
                    lblProductType.Text = "Lite"
                End If
                lblRegTo.Text = custname
                ' The license file holds no registration code, so only a mask can be shown.
                lblRegCode.Text = "*****"
                gReg.Visible = False
                pInfo.Visible = False
            Else
                pAfter.Visible = False
                gReg.Visible = True
                pInfo.Visible = True
            End If
            strConnectionString = "Server=sqlhost.example\VALMEREX;Database=Inhouse;Trusted_Connection=True;"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Try
            lblConnectServer.Text = "Connecting to Server ....."

            Dim RegResponse As Integer = 0

            dsRegistration.Clear()

            ' This makes a real web request on the UI thread, so the form waits until it answers
            ' or fails.
            If IsConnectionAvailable() Then

                Dim Activation As New RegistrationSerivce.Service1()
                Dim activateAuth As New RegistrationSerivce.AuthHeader
                activateAuth.Username = "<service-username>"
                activateAuth.Password = "<service-password>"
                Activation.AuthHeaderValue = activateAuth


                MachineName = Environment.MachineName
                ' The drive C volume serial is both sent to the service and appended as the last
                ' license field.
                HardDiskID = obj.GetVolumeSerial("C")
                ' The first row of the first returned table carries Status and, on success,
                ' ProdType, CustName and dtSupportExpiry.
                dsRegistration = Activation.ActivationProcess(txtRegCode.Text, HardDiskID, obj.GetMACAddress(), obj.GetProcessorID(), MachineName, "", Now.Date)

                'call from service to activate the registration code
                RegResponse = CInt(dsRegistration.Tables(0).Rows(0)("Status").ToString)

                ' Status 0 means an invalid code, 1 the activation limit, 3 success and 4 a server
                ' error; any other value shows nothing and leaves the connecting text.
                If RegResponse = 0 Then

                    MessageBox.Show("Invalid Registration Code.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""
                ElseIf RegResponse = 1 Then
                    MessageBox.Show("Reached Maximum Number of Activation. Contact support@vendor.example.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""

                ElseIf RegResponse = 3 Then
                    producttype = dsRegistration.Tables(0).Rows(0)("ProdType").ToString
                    customername = dsRegistration.Tables(0).Rows(0)("CustName").ToString
                    ' A missing or unparsable expiry leaves supportexpDate at its previous value
                    ' and does not stop registration.
                    Try
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0)("dtSupportExpiry").ToString)
                    Catch ex As Exception

                    End Try
                    ' Runs before Close so the next load finds the license; write errors are
                    ' swallowed, so the success message still appears.
                    Call writeToFile()
                    MessageBox.Show("Registration is successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                ElseIf RegResponse = 4 Then
                    MessageBox.Show("Registration error in connecting to server. Please try againg later.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                lblConnectServer.Text = ""
                MessageBox.Show("You need Internet Connection to connect to server. Please contact your Internet Service Provider.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If

        Catch ex As Exception
            ' Network failures, a missing row or a non-numeric Status all surface only as the
            ' exception text.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the fields with "*" in the order readFile's consumers index them; CStr formats the
    ''' date with the current culture, and FileMode.Create replaces any existing license.
    ''' </summary>
    Protected Friend Sub writeToFile()
        Try
            tempOutput = producttype + "*"
            tempOutput += customername + "*"
            tempOutput += CStr(supportexpDate) + "*"
            tempOutput += HardDiskID
            output = tempOutput

            Dim BytesOut() As Byte
            ' writeToFile and readFile derive the key and IV from the same passphrase, and they
            ' must stay identical or the stored license will not decrypt.
            Dim KEY() As Byte = Encryption.CreateKey("<license-encryption-passphrase>")
            Dim IV() As Byte = Encryption.CreateIV("<license-encryption-passphrase>")

            Dim FILE_NAME As String = Application.StartupPath + "\License.txt"
            BytesOut = EncryptStream.Encrypt(output, KEY, IV)
            Dim fs As New FileStream(FILE_NAME, FileMode.Create, FileAccess.Write, FileShare.None)
            fs.Write(BytesOut, 0, BytesOut.Length)
            fs.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads the whole file into a buffer sized from its length, then decrypts and splits it;
    ''' exceptions are not caught here and reach Load's handler.
    ''' </summary>
    Protected Friend Sub readFile()

        Dim BytesIn() As Byte
        Dim FILE_NAME As String = Application.StartupPath + "\License.txt"
        Dim KEY() As Byte = Encryption.CreateKey("<license-encryption-passphrase>")
        Dim IV() As Byte = Encryption.CreateIV("<license-encryption-passphrase>")
        Dim numBytes As Long
        Dim f As FileInfo
        Dim fs As FileStream
        f = New FileInfo(FILE_NAME)
        fs = f.OpenRead()
        numBytes = fs.Length
        If numBytes > 0 Then
            ' A VB array bound is the upper index, so a 48-byte file gives indices 0 to 47,
            ' exactly 48 elements.
            Dim stdinArray(CInt(numBytes - 1)) As Byte
            fs.Read(stdinArray, 0, CInt(numBytes))
            fs.Close()
            input = EncryptStream.Decrypt(stdinArray, KEY, IV)
            tempFile = Split(input, "*")
            stdinArray = Nothing
            fs.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the request to the fixed URL gets a response; any exception,
    ''' including an HTTP error status, gives False.
    ''' </summary>
    Function IsConnectionAvailable() As Boolean
        Dim res As System.Net.WebResponse
        Dim url As New System.Uri("http://www.google.com/")
        Dim req As System.Net.WebRequest = System.Net.WebRequest.Create(url)
        Try
            res = req.GetResponse()
            res.Close()
            req = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
