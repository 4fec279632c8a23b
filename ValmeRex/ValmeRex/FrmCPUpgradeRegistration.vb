Imports BL
Imports DL
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography

Namespace ValmeRex
''' <summary>
''' Form that upgrades the product edition. It checks the user's permission and sends the entered
''' registration code, with this machine's identifiers, to the registration web service. When the
''' service accepts the code, it rewrites the encrypted license file from the values the service
''' returns.
''' </summary>
Public Class FrmCPUpgradeRegistration

    Dim strConnectionString As String
    Dim conn As SqlConnection
    Dim adpSQL As SqlDataAdapter
    Dim cmdSQL As SqlCommand
    Dim dtSelect As New DataTable
    Dim strSQL As String

    ''' <summary>
    ''' btnUpgrade_Click fills the machine name and hardware identifiers. They are sent to the
    ''' service and also written into the license file by writeToFile, so that method depends on the
    ''' click handler having set them first.
    ''' </summary>
    Dim MachineName As String
    Dim HardDiskSerialNumber As String
    Dim MACAddress As String
    Dim MotherboardID As String
    Dim RegCode As String = ""
    Dim Remark As String = ""
    Dim obj As New clsRetrieveComputerParts
    Dim protype As String
    Dim custname As String
    Dim supportexpDate As Date
    Dim dsRegistration As New DataSet
    Dim regCount As Integer
    Dim FILE_NAME As String = Application.StartupPath + "\License.txt"
    Dim tempOutput As String
    Dim output As String

    Private Sub btnUpgrade_Click(sender As Object, e As EventArgs) Handles btnUpgrade.Click
        Try
            Dim bAccess As Boolean = False
            ' Permission is checked before any network call. Without it, the handler only shows
            ' the stored alert and returns.
            bAccess = frmCPRegistrationForm.checkPermission()

            If bAccess = False Then
                clsShowMessage.show_alert("CPRegistration", "007")
                Exit Sub
            End If

            lblConnectServer.Text = "Connecting to Server ....."
            Dim status As Integer = 0
            dsRegistration.Clear()
            If IsConnectionAvailable() = True Then 'Check Internet Connection
                Dim service As New RegistrationSerivce.Service1
                Dim authHeader As New RegistrationSerivce.AuthHeader
                authHeader.Username = "<service-username>"
                authHeader.Password = "<service-password>"
                service.AuthHeaderValue = authHeader
                MachineName = System.Environment.MachineName
                Try
                    ' Remark is assigned after the three reads, so if any read throws, Remark
                    ' stays empty and the later identifiers keep their earlier values (Nothing on
                    ' a first click). The activation call is still made with those values.
                    HardDiskSerialNumber = obj.GetHDDInfoString()
                    MACAddress = obj.GetMACAddress()
                    MotherboardID = obj.GetProcessorID()
                    Remark = "Upgrade"
                Catch ex As Exception
                End Try
                dsRegistration = service.ActivationProcess(txtRegCode.Text, HardDiskSerialNumber, MACAddress, MotherboardID, MachineName, Remark, Now.Date)
                ' Status comes from the first row of the first returned table and is converted
                ' implicitly to Integer, so a non-numeric value throws and the outer Catch ends
                ' the handler with no message. The handled codes are 0 (invalid code), 1 (same
                ' machine), 3 (new machine) and 4 (server error); any other value leaves the form
                ' open with no message.
                status = (dsRegistration.Tables(0).Rows(0)("Status").ToString()) 'Check the status of return values

                If status = 0 Then
                    MessageBox.Show("Invalid Registration Code.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""
                    'Registration code is invalid
                ElseIf status = 1 Then ' Re-register in Same Machine
                    Try
                        ' These values go into the shared variables that writeToFile reads. If one
                        ' read throws, the later ones keep their previous values, and the file is
                        ' still written below.
                        producttype = dsRegistration.Tables(0).Rows(0)("ProdType").ToString()
                        customername = dsRegistration.Tables(0).Rows(0)("CustName").ToString()
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0)("dtSupportExpiry").ToString())
                        RegCode = dsRegistration.Tables(0).Rows(0)("RegCode").ToString()
                    Catch ex As Exception
                    End Try
                    ' The license is written before the form closes, so the new record is on disk
                    ' by the time the caller continues.
                    writeToFile()
                    MessageBox.Show("Re-registered successful in the same machine.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                ElseIf status = 3 Then 'SUCCESSFULLY Registered in New Machine

                    Try
                        producttype = dsRegistration.Tables(0).Rows(0)("ProdType").ToString()
                        customername = dsRegistration.Tables(0).Rows(0)("CustName").ToString()
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0)("dtSupportExpiry").ToString())
                        RegCode = dsRegistration.Tables(0).Rows(0)("RegCode").ToString()
                    Catch ex As Exception
                    End Try
                    writeToFile()
                    MessageBox.Show("Upgraded successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                ElseIf status = 4 Then ' Error in connecting to the server
                    MessageBox.Show("Upgrading error in connecting to server. Please try again later.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                lblConnectServer.Text = ""
                MessageBox.Show("You need Internet Connection to connect to server. Please contact your Internet Service Provider.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
        End Try

    End Sub
    Protected Friend Sub writeToFile()
        Try
            ' Builds one asterisk-separated record in this fixed order: product type, customer
            ' name, support expiry, disk serial, processor ID, MAC address and registration code.
            ' For example, Pro, ACME, the expiry date, S1, P1, M1 and R1 give
            ' "Pro*ACME*<expiry>*S1*P1*M1*R1", with the date in the default string form for the
            ' current culture. A value that contains "*" shifts the fields for any reader that
            ' splits on that character.
            tempOutput = producttype & "*"
            tempOutput = tempOutput & customername & "*"
            tempOutput = tempOutput & supportexpDate & "*"
            tempOutput = tempOutput & HardDiskSerialNumber & "*"
            tempOutput = tempOutput & MotherboardID & "*"
            tempOutput = tempOutput & MACAddress & "*"

            tempOutput = tempOutput & RegCode
            output = tempOutput

            ' The key and the IV are both derived from the same fixed string, so every install
            ' encrypts with the same key material.
            Dim key As Byte() = Encryption.CreateKey("4d5b17c7-0822-44ba-8e06-aef616e0c1fb")
            Dim iv As Byte() = Encryption.CreateIV("4d5b17c7-0822-44ba-8e06-aef616e0c1fb")

            Dim FILE_NAME As String = Application.StartupPath + "\License.txt"

            Dim encrypted As Byte() = EncryptStream.Encrypt(output, key, iv)

            ' FileMode.Create replaces any existing License.txt in the start-up folder, and
            ' FileShare.None blocks other access while the file is being written. An exception
            ' anywhere in this method ends it without reaching the caller.
            Dim fs As New FileStream(FILE_NAME, FileMode.Create, FileAccess.Write, FileShare.None)
            fs.Write(encrypted, 0, encrypted.Length)
            fs.Close()
        Catch ex As Exception
        End Try
    End Sub
    Public Function IsConnectionAvailable() As Boolean
        ' Requests http://www.google.com to check for internet connection '
        Dim objUri As New System.Uri("http://www.google.com/")
        ' Returns True only if a request to a fixed public site gets a response. Any exception
        ' gives False, including HTTP error statuses, which WebRequest raises as WebException.
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUri)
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

    Private Sub FrmCPUpgradeRegistration_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Checks the radio button for the current edition and disables the lower editions.
            ' Ultimate also disables the upgrade button, and Lite enables every choice. An
            ' unrecognised SoftwareType leaves the controls as they were designed.
            If SoftwareType = "Ultimate" Then
                rdoUltimate.IsChecked = True
                rdoLite.Enabled = False
                rdoPRO.Enabled = False
                rdoEnt.Enabled = False
                btnUpgrade.Enabled = False
            ElseIf SoftwareType = "Enterprise" Then
                rdoEnt.IsChecked = True
                rdoLite.Enabled = False
                rdoPRO.Enabled = False
            ElseIf SoftwareType = "Pro" Then
                rdoPRO.IsChecked = True
                rdoLite.Enabled = False
            ElseIf SoftwareType = "Lite" Then
                Me.rdoLite.IsChecked = True
                Me.rdoLite.Enabled = True
                Me.rdoPRO.Enabled = True
                Me.rdoEnt.Enabled = True
                Me.rdoUltimate.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
