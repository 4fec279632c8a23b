Imports System.IO
Imports System.Net
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Text.Encoding


Namespace ValmeRex
Public Class frmLANRETORegistrationForm
    Dim strConnectionString As String
    Dim conn As SqlClient.SqlConnection
    Dim adpSQL As SqlClient.SqlDataAdapter
    Dim cmdSQL As SqlClient.SqlCommand
    Dim dtSelect As New DataTable
    Dim strSQL As String


    Dim MachineName As String
    Dim HardDiskSerialNumber As String
    Dim MACAddress As String
    Dim MotherboardID As String
    Dim RegCode As String = ""
    Dim Remark As String = ""

    Dim obj As New clsRetrieveComputerParts()
    Dim protype As String
    Dim custname As String
    Dim supportexpDate As Date

    Dim dsRegistration As DataSet = New DataSet

    Dim regCount As Integer
    Dim FILE_NAME As String = Application.StartupPath & "\License.txt"
    Dim tempOutput As String
    Dim output As String
    ''' <summary>
    ''' Holds the fields of the decrypted license record, split on "*", in the order writeToFile
    ''' joins them: 0 product type, 1 customer name, 2 support expiry, 3 disk serial, 4
    ''' MotherboardID, 5 MAC address, 6 registration code.
    ''' </summary>
    Dim tempFile As String()
    ''' <summary>
    ''' Decrypted license text; Load treats it as unregistered while it is unset, since VB compares
    ''' Nothing equal to "".
    ''' </summary>
    Dim input As String


    ''' <summary>
    ''' Decides between the registration panels (gReg, pInfo) and the registered details by reading
    ''' the license file, then fills header and warning text from SubMain.appName.
    ''' </summary>
    Private Sub frmRegistrationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' With no license file, or a Trial product type, readFile is skipped, so input stays
            ' unset and the check below also takes the unregistered branch.
            If Not System.IO.File.Exists(FILE_NAME) Or SubMain.producttype = "Trial" Then
                pAfter.Visible = False
                gReg.Visible = True
                pInfo.Visible = True
            Else

                readFile()

            End If
            If (input <> "") Then
                protype = tempFile(0).ToString
                custname = tempFile(1).ToString
                ' Doubles the first ampersand so the label shows it literally instead of as a
                ' mnemonic marker, e.g. "A&B" becomes "A&&B" and displays as "A&B"; later
                ' ampersands are left single.
                If custname.Contains("&") Then
                    Dim idx As Integer = 0
                    idx = custname.IndexOf("&")
                    custname = custname.Insert(idx, "&")
                End If
                lblSupportExpireDate.Text = tempFile(2).ToString
                supportexpDate = System.Convert.ToDateTime(tempFile(2).ToString)
                ' Renew is enabled only once the stored support expiry date is earlier than today.
                If supportexpDate < Today Then
                    btnRenew.Enabled = True

                Else
                    btnRenew.Enabled = False
                End If
                ' Only a seven-field record carries a registration code; otherwise the label is
                ' masked and RegCode stays "", so Renew opens the page without a code.
                If tempFile.Length = 7 Then
                    RegCode = tempFile(6).ToString
                    lblRegCode.Text = RegCode
                Else
                    lblRegCode.Text = "*****"
                End If
                ' A product code outside these four leaves lblProductType unchanged.
                If protype.ToUpper = "ENTP" Then
                    lblProductType.Text = "Enterprise"
                ElseIf protype.ToUpper = "PROF" Then
                    lblProductType.Text = "Professional"
                ElseIf protype.ToUpper = "LITE" Then
                    lblProductType.Text = "Lite"
                ElseIf protype.ToUpper = "ULTI" Then
                    lblProductType.Text = "Ultimate"
                End If

                lblRegTo.Text = custname
                gReg.Visible = False
                pInfo.Visible = False
            Else
                pAfter.Visible = False
                gReg.Visible = True
                pInfo.Visible = True
            End If

            'set header texts
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Text = "REGISTER " & SubMain.appName
            lblHearder2.Text = "" & SubMain.appName & " Registration"

            strConnectionString = "Server=VALMEREX\VALMEREX;Database=Inhouse;Trusted_Connection=True;"
            Me.Text = SubMain.appName & " Registration"
            lblWarning.Text = "Warning: " & SubMain.appName & " is protected by copyright law. Unauthorized reproduction or distribution of this program or any portion of  it, may result in severe civil and criminal penalities, and will prosecute to the maximum extent possible under law."
            ' Ultimate is treated as the top tier, so there is nothing to upgrade to.
            If SubMain.SoftwareType = "Ultimate" Then
                btnUpgrade.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Checks permission and connectivity, sends the entered code with this machine's identifiers
    ''' to the registration web service, and acts on the returned Status; on statuses 1 and 3 it
    ''' writes the license file and closes the form.
    ''' </summary>
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Try
            Dim blCheckPermission As Boolean = False
            ' The permission gate runs before any network work; when it fails, only an alert is
            ' shown.
            blCheckPermission = frmCPRegistrationForm.checkPermission
            If blCheckPermission = False Then
                Call clsShowMessage.show_alert("CPRegistration", "007")
                Exit Sub
            End If
            lblConnectServer.Text = "Connecting to Server ....."

            Dim status As Integer = 0
            ' Clearing the DataSet prevents rows from an earlier attempt from being read if this
            ' call fails partway.
            dsRegistration.Clear()
            If IsConnectionAvailable() Then
                Dim WS As ValmeRex.RegistrationSerivce.Service1 = New ValmeRex.RegistrationSerivce.Service1()
                Dim auth As ValmeRex.RegistrationSerivce.AuthHeader = New ValmeRex.RegistrationSerivce.AuthHeader()
                auth.Username = "<service-username>"
                auth.Password = "<service-password>"
                WS.AuthHeaderValue = auth


                MachineName = System.Environment.MachineName
                ' A failed hardware lookup is ignored, leaving that identifier at its previous
                ' value (Nothing on the first attempt), which is still sent and later written to
                ' the file.
                Try
                    HardDiskSerialNumber = obj.GetHDDInfoString
                    MACAddress = obj.GetMACAddress
                    MotherboardID = obj.GetProcessorID

                Catch ex As Exception
                End Try
                ' The first row of the first returned table carries Status and, on success,
                ' ProdType, CustName, dtSupportExpiry and RegCode.
                dsRegistration = WS.ActivationProcessforOEM(txtRegCode.Text, HardDiskSerialNumber, MACAddress, MotherboardID, MachineName, Now.Date, SubMain.appName, Remark)

                ' Status -1 means OEM registration is refused, 0 an invalid code, 1 a
                ' re-registration on the same machine, 3 a new registration and 4 a server error;
                ' any other value shows nothing.
                status = CInt(dsRegistration.Tables(0).Rows(0).Item("Status").ToString)
                If status = -1 Then
                    MessageBox.Show("Cannot register for this OEM software!", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""
                ElseIf status = 0 Then
                    MessageBox.Show("Invalid Registration Code.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""

                ElseIf status = 1 Then
                    'same machine
                    Try
                        ' These values go into SubMain and the form fields because writeToFile
                        ' reads them from there; if one read throws, the file is still written
                        ' with whatever was already set.
                        SubMain.producttype = dsRegistration.Tables(0).Rows(0).Item("ProdType").ToString
                        SubMain.customername = dsRegistration.Tables(0).Rows(0).Item("CustName").ToString
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0).Item("dtSupportExpiry").ToString)
                        RegCode = dsRegistration.Tables(0).Rows(0).Item("RegCode").ToString

                    Catch ex As Exception

                    End Try

                    writeToFile()
                    MessageBox.Show("Re-registered successful in the same machine.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()

                ElseIf status = 3 Then
                    'success
                    Try
                        SubMain.producttype = dsRegistration.Tables(0).Rows(0).Item("ProdType").ToString
                        SubMain.customername = dsRegistration.Tables(0).Rows(0).Item("CustName").ToString
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0).Item("dtSupportExpiry").ToString)
                        RegCode = dsRegistration.Tables(0).Rows(0).Item("RegCode").ToString

                    Catch ex As Exception

                    End Try
                    writeToFile()
                    MessageBox.Show("Registered successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                ElseIf status = 4 Then
                    MessageBox.Show("Registration error in connecting to server. Please try againg later.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If
            Else
                lblConnectServer.Text = ""
                MessageBox.Show("You need Internet Connection to connect to server. Please contact your Internet Service Provider.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Joins seven values with "*" into one record, e.g. "PROF*Name*date*disk*board*mac*code",
    ''' encrypts it and writes it to License.txt for readFile to split back; a "*" inside any value
    ''' would shift the fields that follow.
    ''' </summary>
    Protected Friend Sub writeToFile()
        Try
            tempOutput = SubMain.producttype + "*"
            tempOutput = tempOutput + SubMain.customername + "*"
            ' CStr formats the date in the current culture, and Load parses it back with
            ' Convert.ToDateTime under the culture in effect then.
            tempOutput = tempOutput + CStr(supportexpDate) + "*"
            tempOutput = tempOutput + HardDiskSerialNumber + "*"
            tempOutput = tempOutput + MotherboardID + "*"
            tempOutput = tempOutput + MACAddress + "*"
            tempOutput = tempOutput + RegCode


            output = tempOutput

            Dim key() As Byte
            Dim iv() As Byte

            'This key and iv, must be the same for decrytion as well.
            key = Encryption.CreateKey("<license-encryption-secret>")
            ' readFile derives the key and IV from the same secret with the same calls, so the two
            ' must change together.
            iv = Encryption.CreateIV("<license-encryption-secret>")


            Dim encData() As Byte
            Dim fsOut As FileStream

            Dim fileName As String
            fileName = Application.StartupPath & "\License.txt"

            encData = EncryptStream.Encrypt(output, key, iv)

            ' Write the encrypted data to the license file
            fsOut = New FileStream(fileName, FileMode.Create, FileAccess.Write, FileShare.None)
            fsOut.Write(encData, 0, encData.Length)
            fsOut.Close()

        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Reads the whole license file, decrypts it into input and splits it into tempFile; an empty
    ''' file leaves both unchanged, and errors are not caught here but reach Load's handler.
    ''' </summary>
    Protected Friend Sub readFile()
        Dim key() As Byte
        Dim iv() As Byte
        Dim FILE_NAME As String
        FILE_NAME = Application.StartupPath & "\License.txt"
        key = Encryption.CreateKey("<license-encryption-secret>")
        iv = Encryption.CreateIV("<license-encryption-secret>")

        Dim info As New FileInfo(FILE_NAME)
        Dim fs As FileStream

        fs = info.OpenRead()
        Dim fsLen As Long = fs.Length

        If fsLen > 0 Then
            ' VB array bounds are upper indexes, so fsLen - 1 gives exactly fsLen bytes.
            Dim encData(fsLen - 1) As Byte

            fs.Read(encData, 0, fsLen)
            fs.Close()

            input = EncryptStream.Decrypt(encData, key, iv)
            tempFile = Split(input, "*")

            encData = Nothing
            fs.Dispose()
        Else
            fs.Close()
        End If

    End Sub
    ''' <summary>
    ''' Treats any successful response from a public web site as proof of Internet access; any
    ''' exception from GetResponse, including an HTTP error status or a timeout, returns False.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        Dim objUrl As New System.Uri("http://www.google.com/")

        Dim objWebReq As System.Net.WebRequest

        objWebReq = System.Net.WebRequest.Create(objUrl)

        Dim objResp As System.Net.WebResponse
        Try
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Opens the renewal page in the default browser, passing RegCode as a query value when one is
    ''' known; launch failures are ignored.
    ''' </summary>
    Private Sub btnRenew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenew.Click
        Try
            Try
                If RegCode <> "" Then
                    Process.Start("http://www.vendor.example/renew.html?RegCode=" & RegCode)
                Else
                    Process.Start("http://www.vendor.example/renew.html")
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click
        Try
            ' Shows the upgrade form's default instance without blocking this form.
            FrmLANRETOUpgradeRegistration.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGenerateSupportKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
