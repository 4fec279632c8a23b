Imports System.IO
Imports System.Security.AccessControl

Namespace ValmeRex
''' <summary>
''' Registration of the "Original" version (lblRegKey when softwareversion is "Original"): the code is
''' activated through the registration service and the licence file written. Its checkPermission is
''' also asked by the other registration and upgrade forms.
''' </summary>
Public Class frmCPRegistrationForm
    ''' <summary>
    ''' These identifiers are filled in btnRegister, sent to the registration service and then
    ''' written into License.txt by writeToFile.
    ''' </summary>
    Dim MachineName As String
    Dim HardDiskSerialNumber As String
    Dim MACAddress As String
    Dim MotherboardID As String
    Dim RegCode As String = ""
    Dim obj As New clsRetrieveComputerParts
    Dim supportexpDate As Date
    Dim dsRegistration As New DataSet

    ''' <summary>
    ''' A Trial producttype shows fixed demo labels; any other value shows the global SoftwareType
    ''' and customername.
    ''' </summary>
    Private Sub frmCPRegistrationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = appName & " Registration"
            If producttype = "Trial" Then
                lblProductType.Text = "Trial Version"
                lblRegTo.Text = "DEMO COMPANY"
            Else
                lblProductType.Text = SoftwareType
                lblRegTo.Text = customername
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' True when the user may write in the program folder (where License.txt is written): the first
    ''' access rule of the folder must allow writing. Where the system keeps no access rules (Mono on
    ''' Linux), the system is asked whether the user may write in the folder.
    ''' </summary>
    Public Function checkPermission() As Boolean
        Try
            ' Only the first rule returned decides the result: Deny gives False, and Allow gives
            ' True only if it holds every bit of the composite Write right, so a rule granting
            ' WriteData alone gives False. No rules at all gives False.
            Dim directoryInfo As New System.IO.FileInfo(Application.StartupPath)
            Dim directorySecurity As FileSecurity = directoryInfo.GetAccessControl
            For Each accessRule As FileSystemAccessRule In directorySecurity.GetAccessRules(True, True, Type.GetType("System.Security.Principal.NTAccount"))
                If accessRule.AccessControlType.Equals(AccessControlType.Deny) Then
                    Return False
                End If
                Return (accessRule.FileSystemRights And FileSystemRights.Write) = FileSystemRights.Write
            Next
            Return False
        Catch ex As PlatformNotSupportedException
            ' Mono.Unix asks the operating system for write access on the folder itself. Any other
            ' exception counts as no permission.
            Return New Mono.Unix.UnixDirectoryInfo(Application.StartupPath).CanAccess(Mono.Unix.Native.AccessModes.W_OK)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Try
            ' Permission is checked before any network call, because success ends in writing
            ' License.txt in the program folder.
            If checkPermission() = False Then
                clsShowMessage.show_alert("CPRegistration", "007")
                Exit Sub
            End If
            If txtRegCode.Text.Trim = "" Then
                MessageBox.Show("Please enter the registration code.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRegCode.Focus()
                Exit Sub
            End If

            lblConnectServer.Text = "Connecting to Server ....."
            Dim status As Integer = 0
            dsRegistration.Clear()
            If IsConnectionAvailable() Then
                ' The identity header must be set on the proxy before ActivationProcess is called.
                Dim service As New RegistrationSerivce.Service1
                Dim authHeader As New RegistrationSerivce.AuthHeader
                authHeader.Username = "<service-username>"
                authHeader.Password = "<service-password>"
                service.AuthHeaderValue = authHeader
                MachineName = System.Environment.MachineName
                Try
                    ' If one lookup throws, the later ones are skipped and keep their earlier
                    ' values, and activation still goes ahead with them.
                    HardDiskSerialNumber = obj.GetHDDInfoString()
                    MACAddress = obj.GetMACAddress()
                    MotherboardID = obj.GetProcessorID()
                Catch ex As Exception
                End Try
                ' The code is sent as typed, because the Trim above only rejects blank input.
                dsRegistration = service.ActivationProcess(txtRegCode.Text, HardDiskSerialNumber, MACAddress, MotherboardID, MachineName, "", Now.Date)
                ' Only the first row of the first table is read; an empty reply throws into the
                ' outer catch and its message is shown.
                status = CInt(dsRegistration.Tables(0).Rows(0)("Status").ToString())

                ' A status of 0 rejects the code, 1 or 3 registers, and 4 reports a server error.
                ' Any other value shows nothing and leaves the form open.
                If status = 0 Then
                    MessageBox.Show("Invalid Registration Code.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblConnectServer.Text = ""
                ElseIf status = 1 Or status = 3 Then
                    ' The fields are read in order, so a failure (for example an unreadable
                    ' dtSupportExpiry) leaves that field and the ones after it as before, and the
                    ' file is still written.
                    Try
                        producttype = dsRegistration.Tables(0).Rows(0)("ProdType").ToString()
                        customername = dsRegistration.Tables(0).Rows(0)("CustName").ToString()
                        supportexpDate = CDate(dsRegistration.Tables(0).Rows(0)("dtSupportExpiry").ToString())
                        RegCode = dsRegistration.Tables(0).Rows(0)("RegCode").ToString()
                    Catch ex As Exception
                    End Try
                    writeToFile()
                    MessageBox.Show("Registered successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                ElseIf status = 4 Then
                    MessageBox.Show("Registration error in connecting to server. Please try again later.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                lblConnectServer.Text = ""
                MessageBox.Show("You need Internet Connection to connect to server. Please contact your Internet Service Provider.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click
        Try
            ' Show opens the upgrade form without blocking, and this form stays open behind it.
            FrmCPUpgradeRegistration.Show()
        Catch ex As Exception

        End Try
    End Sub

    Protected Friend Sub writeToFile()
        Try
            ' Seven fields are joined with "*" in this order, and whatever reads the licence must
            ' split them in the same order. The expiry date is turned into text using the current
            ' culture.
            Dim output As String = producttype & "*" & customername & "*" & supportexpDate & "*" & HardDiskSerialNumber & "*" & _
                MotherboardID & "*" & MACAddress & "*" & RegCode
            ' The key and IV come from the same phrase through Encryption, so the licence can only
            ' be read back by deriving both the same way.
            Dim key As Byte() = Encryption.CreateKey("<LICENSE_PASS_PHRASE>")
            Dim iv As Byte() = Encryption.CreateIV("<LICENSE_PASS_PHRASE>")
            Dim encrypted As Byte() = EncryptStream.Encrypt(output, key, iv)
            ' FileMode.Create replaces any existing License.txt.
            Dim fs As New FileStream(Application.StartupPath & "\License.txt", FileMode.Create, FileAccess.Write, FileShare.None)
            fs.Write(encrypted, 0, encrypted.Length)
            fs.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Function IsConnectionAvailable() As Boolean
        ' Any response from this fixed public address counts as online. Any exception, including
        ' an HTTP error status raised as WebException, counts as offline.
        Dim objWebReq As System.Net.WebRequest = System.Net.WebRequest.Create(New System.Uri("http://www.google.com/"))
        Try
            Dim objResp As System.Net.WebResponse = objWebReq.GetResponse
            ' Closing the response releases the connection, because only its arrival matters.
            objResp.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
