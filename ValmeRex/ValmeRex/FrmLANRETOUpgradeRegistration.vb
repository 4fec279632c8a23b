Imports System.IO
Imports System.Data.SqlClient

Namespace ValmeRex
Public Class FrmLANRETOUpgradeRegistration

#Region "Local Variables"

    Dim strConnectionString As String
    Dim conn As SqlConnection
    Dim adpSQL As SqlDataAdapter
    Dim cmdSQL As SqlCommand
    Dim dtSelect As New DataTable
    Dim strSQL As String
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

#End Region


    Dim dsRegistration As New DataSet
    Dim regCount As Integer
    ''' <summary>
    ''' License path beside the executable; writeToFile builds the same path in its own local
    ''' variable, which hides this field.
    ''' </summary>
    Dim FILE_NAME As String = Application.StartupPath + "\License.txt"
    Dim tempOutput As String
    Dim output As String
    ''' <summary>
    ''' Checks permission first, then internet access, then sends the machine identifiers with the
    ''' entered code to the registration service and branches on the Status column of the first row
    ''' of the first returned table.
    ''' </summary>
    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click
        Try
            Dim perm As Boolean = False
            perm = frmCPRegistrationForm.checkPermission
            If perm = False Then
                clsShowMessage.show_alert("CPRegistration", "007")
                Exit Sub
            End If

            lblConnectServer.Text = "Connecting to Server ....."
            Dim result As Integer = 0
            ' Emptied before the call, though the service result replaces the whole dataset below
            ' anyway.
            dsRegistration.Clear()
            Dim bAvailable As New Boolean
            bAvailable = IsConnectionAvailable()
            If bAvailable = True Then

                Dim valmerexService As New RegistrationSerivce.Service1
                Dim auth As New RegistrationSerivce.AuthHeader
                auth.Username = "<service-username>"
                auth.Password = "<service-password>"
                valmerexService.AuthHeaderValue = auth

                MachineName = Environment.MachineName
                ' The hardware lookups have their own Try, so if one fails the identifiers after
                ' it stay unset and the request still goes out with those empty values.
                Try
                    HardDiskSerialNumber = obj.GetHDDInfoString
                    MACAddress = obj.GetMACAddress
                    MotherboardID = obj.GetProcessorID
                Catch ex As Exception
                    'do nothing
                End Try

                ' Sends the code, disk serial, MAC, processor id, machine name, today's date
                ' without time, appName and Remark, which stays empty in this form.
                dsRegistration = valmerexService.ActivationProcessforOEM(txtRegCode.Text, HardDiskSerialNumber, MACAddress, MotherboardID, MachineName, Now.Date, appName, Remark)


                ' The Status text is converted to Integer on assignment, so Status "3" gives
                ' result 3. The codes handled are -1, 0, 1, 3 and 4; any other value shows no
                ' message and leaves the form open.
                result = dsRegistration.Tables(0).Rows(0)("Status").ToString

                If result = -1 Then
                    MessageBox.Show("Cannot register for this OEM software!", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""
                ElseIf result = 0 Then
                    MessageBox.Show("Invalid Registration Code.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""
                ElseIf result = 1 Then
                    ' Fields are read in order, so if a column is missing or dtSupportExpiry will
                    ' not parse, the remaining ones keep their earlier values and writeToFile
                    ' still runs.
                    Try
                        producttype = dsRegistration.Tables(0).Rows(0)("ProdType").ToString
                        customername = dsRegistration.Tables(0).Rows(0)("CustName").ToString
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0)("dtSupportExpiry").ToString)
                        RegCode = dsRegistration.Tables(0).Rows(0)("RegCode").ToString

                    Catch ex As Exception

                    End Try

                    ' The license is written before the message and before the form closes.
                    writeToFile()
                    MessageBox.Show("Re-registered successful in the same machine.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                ElseIf result = 3 Then

                    Try
                        producttype = dsRegistration.Tables(0).Rows(0)("ProdType").ToString
                        customername = dsRegistration.Tables(0).Rows(0)("CustName").ToString
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0)("dtSupportExpiry").ToString)
                        RegCode = dsRegistration.Tables(0).Rows(0)("RegCode").ToString
                    Catch ex As Exception
                    End Try
                    writeToFile()


                    MessageBox.Show("Registered successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                ElseIf result = 4 Then
                    ' The form stays open here so the user can press Upgrade again.
                    MessageBox.Show("Registration error in connecting to server. Please try againg later.", appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else

                lblConnectServer.Text = ""
                MessageBox.Show("You need Internet Connection to connect to server. Please contact your Internet Service Provider.", appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Builds a '*'-separated record of seven fields in fixed order (product type, customer name,
    ''' support expiry, disk serial, processor id, MAC, registration code), encrypts it and replaces
    ''' License.txt. For example "Pro*Name*date*serial*cpu*mac*code". Anything reading the file must
    ''' split on '*' in this same order, so a '*' inside a field would shift the later ones.
    ''' </summary>
    Protected Friend Sub writeToFile()
        Try

            tempOutput = producttype & "*"
            tempOutput &= customername & "*"
            ' The expiry date becomes text through the current culture's date format.
            tempOutput &= supportexpDate & "*"
            tempOutput &= HardDiskSerialNumber & "*"
            tempOutput &= MotherboardID & "*"
            tempOutput &= MACAddress & "*"
            tempOutput &= RegCode
            output = tempOutput

            Dim mykey() As Byte = Nothing
            Dim myiv() As Byte = Nothing

            ' Key and IV are built from the same string by the Encryption helpers, and decrypting
            ' the file needs that same pair.
            mykey = Encryption.CreateKey("<license-encryption-key>")

            myiv = Encryption.CreateIV("<license-encryption-key>")
            Dim DATA_TO_PROTECT As String = output
            Dim FILE_NAME As String = Application.StartupPath + "\License.txt"

            Dim ourEncryptedData() As Byte = EncryptStream.Encrypt(DATA_TO_PROTECT, mykey, myiv)

            ' FileMode.Create truncates any existing license, and FileShare.None keeps other
            ' handles out while writing. An exception is caught inside this method, so
            ' btnUpgrade_Click goes on to its success message.
            Dim fs2 As New FileStream(FILE_NAME, FileMode.Create, FileAccess.Write, FileShare.None)
            fs2.Write(ourEncryptedData, 0, ourEncryptedData.Length)
            fs2.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Probes connectivity by requesting a public web page. Any exception, including a timeout or
    ''' an error HTTP status, which makes GetResponse throw, returns False.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        ' Returns True if connection is available 
        ' Uses a site that is guaranteed to be online
        Dim objUrl As New System.Uri("http://www.google.com/")
        ' Setup WebRequest
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            'Attempt to get response and return True 
            objResp = objWebReq.GetResponse
            ' Closing the response releases the connection; only reaching the server matters, not
            ' the page content.
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            ' Error, exit and return False 
            objWebReq = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the radio button for the current SoftwareType and disables the lower tiers so only
    ''' upgrades can be chosen. Ultimate also disables Upgrade because no higher tier exists, and
    ''' Lite enables every option. An unrecognised value leaves the designer defaults.
    ''' </summary>
    Private Sub FrmLANRETOUpgradeRegistration_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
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
                rdoLite.IsChecked = True
                rdoLite.Enabled = True
                rdoPRO.Enabled = True
                rdoEnt.Enabled = True
                rdoUltimate.Enabled = True
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
