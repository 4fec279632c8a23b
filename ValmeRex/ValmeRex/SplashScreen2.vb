Imports System.IO
Imports System.Security.AccessControl
Namespace ValmeRex
''' <summary>
''' Splash form that runs the licence check and the database setup on BackgroundWorker1 while Timer1
''' steps the status text once a second. It closes itself once both have finished. Its results are
''' left in the shared SubMain fields, such as SoftwareType, producttype, isRegistered, TrialEnd and
''' conn_String.
''' </summary>
Public NotInheritable Class SplashScreen2
    Public Login_lang As String
    Public authenticated As Boolean = False
    Dim oBLCompany As New BL.clsCompany
    Dim oBLUser As New BL.clsUser
    Dim oBLUserRight As New BL.clsUserRights
    Dim oBLLoginConfig As New BL.clsLoginConfig()
    Dim objLogin As New Modal.clsLoginConfig()
    Dim dt As DataTable = New DataTable()
    Dim dtUser As DataTable = New DataTable()
    Dim dtCompany As DataTable = New DataTable()
    Dim dtLogin As DataTable = New DataTable()
    Dim strNewConnection As String
    Dim firstLogin As Boolean = False
    Public SelectedCompany As Integer = 0
    Dim objSetting As New SoftwareSetting
    Private objDLDBConnect As New DL.clsConnectDB
    ''' <summary>
    ''' The licence file lives beside the executable. Whether it exists decides which branch DoWork
    ''' takes: the online trial check, or decoding and comparing the file. writeToFile builds the
    ''' same path again on its own.
    ''' </summary>
    Dim FILE_NAME As String = Application.StartupPath & "\License.txt"
    ''' <summary>
    ''' These three identifiers come either from the licence file (readFile branch) or from the
    ''' machine (checkTrialRegistration). DoWork compares them with freshly read values.
    ''' </summary>
    Private HardDiskSerialNumber As String = ""
    Private MACAddress As String = ""
    Private MotherboardID As String = ""
    ''' <summary>
    ''' Holds the decrypted licence text and its fields split on "*". Only readFile sets them, and
    ''' only when the file is not empty.
    ''' </summary>
    Dim tempFile() As String
    Dim input As String
    ''' <summary>
    ''' Only checkTrialRegistration sets this. writeToFile writes it as the second field, so it must
    ''' run after that check, or the field is written empty.
    ''' </summary>
    Dim MachineName As String
    Dim appPro() As System.Diagnostics.Process
    Dim strModName, strProcName As String
    ''' <summary>
    ''' Every hardware identifier used for matching and for the licence record comes from this
    ''' object.
    ''' </summary>
    Dim obj As New clsRetrieveComputerParts
    Dim strHardDisk As String
    Dim strVolumneSerial As String
    Dim strMacAddress As String
    Dim strProcessorID As String
    ''' <summary>
    ''' Counts timer ticks down from 5, one tick per second. Timer1_Tick reads it for the status
    ''' text and for the moment to close.
    ''' </summary>
    Dim timercount As Integer = 5
    Dim Company_Name As String
    Public Sub New()

        Dim argument As String
        Dim cpArguments As String() = System.Environment.GetCommandLineArgs
        For Each argument In cpArguments
            If argument.Split("=")(0).ToLower = "/u" Then
                Dim msifilename As String = argument.Split("=")(1)
                Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
                Dim info As New ProcessStartInfo(path & "\msiexec.exe", "/i " & msifilename)
                Process.Start(info)
                ' Close, Exit and End end the process here, so InitializeComponent never runs for
                ' an installer launch.
                Close()
                Application.Exit()
                End
            End If
        Next
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' CheckForIllegalCrossThreadCalls is turned off so the worker can reach the form. Control
    ''' access still goes through OnSplashThread.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False
        ' The worker starts before the timer, so IsBusy is already True when the first tick checks
        ' it.
        BackgroundWorker1.RunWorkerAsync()
        Timer1.Enabled = True
        Timer1.Interval = 1000
    End Sub

  
    Private Sub RadLabel3_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread in four stages: licence state into SubMain, the Jet connection
    ''' string, program rights, then the DPI check and the company name label. Message boxes are
    ''' shown from this thread. Each stage has its own Try, so a failure in one does not stop the
    ''' next, except for the Exit Sub branches below.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim result As String = String.Empty

        strModName = System.Diagnostics.Process.GetCurrentProcess.MainModule.ModuleName
        strProcName = System.IO.Path.GetFileNameWithoutExtension(strModName)
        appPro = System.Diagnostics.Process.GetProcessesByName(strProcName)
        Try
            ' If a setting cannot be read, the empty Catch leaves the SubMain values as they were,
            ' and the licence check still runs.
            SubMain.appName = My.Settings.AppName
            SubMain.iconPath = My.Settings.IconPath
            SubMain.showMenu = My.Settings.ShowMenu
            SubMain.softwareversion = My.Settings.SoftwareType
        Catch ex As Exception

        End Try

        Try

            ' With no licence file, the trial is checked against the registration service. With a
            ' file, its fields are decoded and matched against this machine.
            If Not IO.File.Exists(FILE_NAME) Then

                result = checkTrialRegistration()

                ' An empty result means the folder was not writable, no connection was found, or
                ' the service call failed. Each of these falls to the Trial state with TrialEnd
                ' "00".
                If Not String.IsNullOrEmpty(result) Then
                    ' After "100" the licence file is written and DoWork exits, which skips the
                    ' connection string and the rights setup. That is why the user is told to
                    ' restart; the next start finds the file and takes the Else branch.
                    If result = "100" Then
                        writeToFile()

                        MessageBox.Show("Your trial 30 days activated. Please Restart the Application!", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    ElseIf result = "102" Then
                        MessageBox.Show("Your System Time does not match with valmerex server Time", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    ElseIf result = "101" Then
                        ' Any result other than "100", "101" or "102" leaves the SubMain licence
                        ' fields untouched.
                        SubMain.TrialEnd = "00"
                        SubMain.SoftwareType = "Trial"
                        SubMain.producttype = "Trial"
                        SubMain.isRegistered = False
                    End If

                Else
                    SubMain.TrialEnd = "00"
                    SubMain.SoftwareType = "Trial"
                    SubMain.producttype = "Trial"
                    SubMain.isRegistered = False
                End If

            Else
                ' After readFile, an empty file or a failed read leaves input Nothing. VB compares
                ' Nothing as equal to "", so this branch then falls to Trial.
                ReadFile()

                If input = "" Then

                    SubMain.SoftwareType = "Trial"
                    SubMain.producttype = "Trial"

                Else

                    ' The field order matches writeToFile: 0 product tag, 1 name, 2 start date, 3
                    ' serial, 4 processor ID, 5 MAC, 6 trailer. With fewer than four fields an
                    ' index here throws, and the outer empty Catch ends the licence stage with
                    ' only the earlier fields set.
                    SubMain.producttype = tempFile(0).ToString()
                    SubMain.customername = tempFile(1).ToString()
                    HardDiskSerialNumber = tempFile(3).ToString()
                    SubMain.trailexpiredate = tempFile(2).ToString()

                    ' A file from writeToFile has seven fields, so both IDs load. Shorter files
                    ' keep the initial empty strings for MotherboardID and MACAddress.
                    If tempFile.Length > 6 Then
                        MotherboardID = tempFile(4).ToString()
                        MACAddress = tempFile(5).ToString()
                    End If
                   
                    ' If a hardware query throws, the IDs not yet read keep their previous values,
                    ' and the comparisons below use those.
                    Try
                        strHardDisk = obj.GetHDDInfoString()
                        strVolumneSerial = obj.GetVolumeSerial("C")
                        strMacAddress = obj.GetMACAddress()
                        strProcessorID = obj.GetProcessorID()
                    Catch ex As Exception

                    End Try

                    ' "TRAIL30" is the tag writeToFile stores. A registered file carries ENTP,
                    ' PROF, LITE or ULTI instead and goes to the Else branch.
                    If SubMain.producttype = "TRAIL30" And Not String.IsNullOrEmpty(SubMain.trailexpiredate) Then
                        ' One matching identifier is enough. The volume serial of C is accepted
                        ' against field 3 because writeToFile stores the volume serial there, not
                        ' the disk string.
                        If strHardDisk = HardDiskSerialNumber Or obj.GetVolumeSerial("C").ToString = HardDiskSerialNumber Or strMacAddress = MACAddress Or strProcessorID = MotherboardID Then
                            Dim checkpass As Boolean = True
                            Dim fileDate As Date
                            Dim conVerionDate As Boolean
                            Dim dateCount As Integer
                            ' The trial runs for 30 days from the stored start date. If
                            ' ClockManipulationDetector returns True, the trial is treated as
                            ' ended; otherwise the app runs as Ultimate, unregistered, with a day
                            ' count.
                            conVerionDate = DateTime.TryParse(SubMain.trailexpiredate, fileDate)
                            Dim expireDate As DateTime = fileDate.AddDays(30)
                            checkpass = ClockManipulationDetector.DetectClockManipulation(expireDate, fileDate)
                            If checkpass Then
                                SubMain.SoftwareType = "Trial"
                                SubMain.producttype = "Trial"
                                SubMain.isRegistered = False
                                SubMain.TrialEnd = "00"
                            Else
                                SubMain.SoftwareType = "Ultimate"
                                SubMain.producttype = "ULTI"
                                SubMain.isRegistered = False

                                Dim todayDate As Date
                                todayDate = DateTime.Now
                                ' Worked example: if the expiry is 1 day 14 hours away,
                                ' TimeSpan.Days gives 1, and the +1 makes TrialEnd "2". Days
                                ' truncates toward zero, so an expiry less than a day past gives 0
                                ' + 1 = 1. Only later does the count reach 0 or less and show
                                ' "00".
                                Dim timeDifference As TimeSpan = expireDate.Subtract(todayDate)
                                dateCount = timeDifference.Days + 1

                                SubMain.TrialEnd = dateCount.ToString()
                                If dateCount <= 0 Then
                                    SubMain.TrialEnd = "00"
                                End If

                            End If
                        End If

                    Else
                        If strHardDisk = HardDiskSerialNumber Or obj.GetVolumeSerial("C").ToString = HardDiskSerialNumber Or strMacAddress = MACAddress Or strProcessorID = MotherboardID Then

                            ' ToUpper makes the tag match case-insensitive. An unknown tag leaves
                            ' SoftwareType unchanged, yet isRegistered is still set True.
                            If SubMain.producttype.ToUpper() = "ENTP" Then
                                SubMain.SoftwareType = "Enterprise"

                            ElseIf SubMain.producttype.ToUpper() = "PROF" Then
                                SubMain.SoftwareType = "Pro"

                            ElseIf SubMain.producttype.ToUpper() = "LITE" Then
                                SubMain.SoftwareType = "Lite"

                            ElseIf SubMain.producttype.ToUpper() = "ULTI" Then
                                SubMain.SoftwareType = "Ultimate"
                            End If
                            SubMain.isRegistered = True
                        Else
                            ' When no identifier matches, the licence is treated as belonging to
                            ' another machine, and the app drops to Trial.
                            MessageBox.Show("ValmeRex is already registered in another computer with same Registration Code.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            SubMain.SoftwareType = "Trial"
                            SubMain.producttype = "Trial"
                            SubMain.isRegistered = False

                        End If
                    End If

                End If

            End If

        Catch

        End Try
        Try

            ' The strconn setting is the path to an Access database file, wrapped in a Jet OLEDB
            ' connection string. If the setting fails, the previous ConnectionString is kept.
            SubMain.conn_String = My.Settings.strconn.ToString
            Dim TmpCnnString As String
            TmpCnnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                            & SubMain.conn_String _
                            & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
            objDLDBConnect.ConnectionString = TmpCnnString
        Catch ex As Exception

        End Try

        ' This runs after the licence fields and the connection string are set, whether or not the
        ' earlier stages failed.
        Call objSetting.define_ProgramRight()


        Try
            Dim dpix As Integer
            Dim dpiy As Integer
            ' The form's Graphics is created on the splash thread. Invoke waits for it, so dpix
            ' and dpiy are filled when this returns. The string-to-Integer conversion turns "120"
            ' (125% scaling) into 120, which triggers the message.
            OnSplashThread(Sub()
                               Using g As Graphics = Me.CreateGraphics
                                   dpix = g.DpiX.ToString
                                   dpiy = g.DpiY.ToString
                               End Using
                           End Sub)
            If dpix > 96 Or dpiy > 96 Then
                MessageBox.Show("Please use small font(100%) for better GUI.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            dtCompany.Clear()
            Try
                ' If this throws, dtCompany stays the cleared table. Its row count is then 0, and
                ' Company_Name remains Nothing.
                dtCompany = oBLCompany.SelectByID(1)
            Catch ex As Exception
            End Try
            If dtCompany.Rows.Count > 0 Then
                Company_Name = dtCompany.Rows(0).Item(1)

            End If


            Try

                ' Labels treat & as a mnemonic prefix, so the first & is doubled: "A & B" becomes
                ' "A && B" and shows as "A & B". A Nothing name throws on Contains, and the empty
                ' Catch then skips the label update.
                If Company_Name.Contains("&") Then
                    Dim position As Integer = Company_Name.IndexOf("&")
                    Company_Name = Company_Name.Insert(position, "&")
                End If
                OnSplashThread(Sub() Label1.Text = Company_Name)
            Catch
            End Try
            Try

                ' The same doubling is applied to the customer name, again to the first & only.
                ' With no licence file customername may be Nothing; the exception is then
                ' swallowed and the name is left as is.
                If SubMain.customername.Contains("&") Then
                    Dim k As Integer = 0
                    k = SubMain.customername.IndexOf("&")
                    SubMain.customername = SubMain.customername.Insert(k, "&")
                End If

            Catch
            End Try

            Try
              
            Catch
            End Try
        Catch ex As Exception
            ' An exception escaping the DPI step or the dtCompany read ends up here, and it is
            ' reported as a wrong database.
            MessageBox.Show("Connect to wrong database. Please choose correct database", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' frmConnectionString opens modally on the splash thread, so the worker waits until
            ' the user closes it.
            If MessageBox.Show("You want to re-select Database?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                OnSplashThread(Sub()
                                   frmConnectionString.FormName = "Login"
                                   frmConnectionString.ShowDialog()
                               End Sub)
            Else
                ' This runs on the worker thread: the splash's own thread ends the program, as Mono's
                ' Application.Exit on this one ends only this thread's message loop, and an End here
                ' can wait on a window the splash's thread is still painting.
                Me.Invoke(New MethodInvoker(Sub()
                                                Application.Exit()
                                                End
                                            End Sub))
            End If

        End Try

    End Sub
    ' The worker hands control work to the splash's thread; called on that thread, it runs at once.
    Private Sub OnSplashThread(ByVal action As MethodInvoker)
        ' Invoke blocks the worker until the action finishes on the splash thread, so callers can
        ' read values the action assigned.
        If InvokeRequired Then Invoke(action) Else action()
    End Sub
    ''' <summary>
    ''' Decrypts the licence file with a key and IV derived from the same pass phrase writeToFile
    ''' uses, then splits the text into tempFile. Any exception is shown as a message box, and input
    ''' and tempFile keep their earlier values.
    ''' </summary>
    Private Sub readFile()
        Try
            Dim key As Byte() = Encryption.CreateKey("<LICENSE_PASS_PHRASE>")
            Dim IV As Byte() = Encryption.CreateIV("<LICENSE_PASS_PHRASE>")
            Dim fInfo As New System.IO.FileInfo(FILE_NAME)

            Dim Reader = fInfo.OpenRead()
            Dim Bytes As Long = Reader.Length
            If Bytes > 0 Then

                ' The upper bound Bytes - 1 gives exactly Bytes elements, one per byte in the
                ' file.
                Dim data(Bytes - 1) As Byte
                Reader.Read(data, 0, Bytes)
                Reader.Close()
                input = EncryptStream.Decrypt(data, key, IV)

                ' Fields are separated by "*", so a field value that contained "*" would shift
                ' every later index DoWork reads.
                tempFile = Split(input, "*")
                data = Nothing
                Reader.Dispose()

            End If

            Dim rm As New clsReduceMemory
            rm.ReduceMemory()

        Catch ex As Exception
            MessageBox.Show(ex.Message & " File Read failed")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the seven-field trial record from fresh hardware IDs, the day's date as dd/MM/yyyy,
    ''' and MachineName, then encrypts it to the licence file. An exception writes nothing, so the
    ''' next start runs the online check again.
    ''' </summary>
    Private Sub writeToFile()
        Try

            strHardDisk = obj.GetHDDInfoString()
            strVolumneSerial = obj.GetVolumeSerial("C")
            strMacAddress = obj.GetMACAddress()
            strProcessorID = obj.GetProcessorID()

            ' The tag must stay "TRAIL30" to match the comparison in DoWork's trial branch.
            SubMain.tempOutput = "TRAIL30*"
            SubMain.tempOutput = SubMain.tempOutput + MachineName & "*"
            SubMain.tempOutput = SubMain.tempOutput + DateTime.Now.ToString("dd/MM/yyyy") & "*"
            SubMain.tempOutput = SubMain.tempOutput + strVolumneSerial & "*"
            SubMain.tempOutput = SubMain.tempOutput + strProcessorID & "*"
            SubMain.tempOutput = SubMain.tempOutput + strMacAddress & "*"
            SubMain.tempOutput += "ALNENEX"
            SubMain.output = SubMain.tempOutput
            Dim key As Byte() = Encryption.CreateKey("<LICENSE_PASS_PHRASE>")
            Dim IV As Byte() = Encryption.CreateIV("<LICENSE_PASS_PHRASE>")
            Dim file As String = Application.StartupPath & "\License.txt"
            Dim cipherText As Byte() = EncryptStream.Encrypt(SubMain.output, key, IV)
            ' FileMode.Create replaces any existing licence file.
            Dim writer As New IO.FileStream(file, FileMode.Create, FileAccess.Write, FileShare.None)
            writer.Write(cipherText, 0, cipherText.Length)
            writer.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the service's status string, or an empty string when the folder is not writable, no
    ''' connection is found, or the service call throws. It has no declared return type, so DoWork
    ''' compares the returned Object as a string.
    ''' </summary>
    Private Function checkTrialRegistration()
        Dim result As String = String.Empty
        Dim checkStatus As Integer = 0
        Dim Attempt As Boolean = False

        ' Write access to the startup folder is checked first, because writeToFile later creates
        ' the licence there.
        Attempt = checkPermission()

        If Attempt = False Then
            clsShowMessage.show_alert("CPRegistration", "007")
            Return String.Empty
        End If

        Dim isConnect As Integer = 0
        If IsConnectionAvailable() Then

            Dim objRegS As New RegistrationSerivce.Service1()
            Dim objRegAuth As New RegistrationSerivce.AuthHeader()
            objRegAuth.Username = "<SERVICE_USERNAME>"
            objRegAuth.Password = "<SERVICE_PASSWORD>"
            objRegS.AuthHeaderValue = objRegAuth

            MachineName = Environment.MachineName
            Try
                HardDiskSerialNumber = obj.GetHDDInfoString()
                MACAddress = obj.GetMACAddress()
                MotherboardID = obj.GetProcessorID()

                ' Counts how many of the three IDs equal these fixed strings. Only all three (a
                ' count above 2) raises the message, and the service is still called afterwards.
                If HardDiskSerialNumber = "SERIAL" Then
                    checkStatus += 1
                End If
                If MACAddress = "MAC" Then
                    checkStatus += 1
                End If
                If MotherboardID = "PROSSID" Then
                    checkStatus += 1
                End If
                If checkStatus > 2 Then


                    MessageBox.Show("ValmeRex not able to access System Information. Kindly Contact Support", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            Try

                ' The same three IDs and MachineName are sent to the service. The "102" reply
                ' handled in DoWork concerns the system time sent here.
                result = objRegS.Trailchecker(MachineName, HardDiskSerialNumber, MACAddress, MotherboardID, "TRIAL30", DateTime.Now)

            Catch ex As Exception
                MessageBox.Show("Remote Server Connection Failed ; Application will run  in Demo Version", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End Try

            Return result
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Reads the startup folder's access rules, inherited ones included, and decides on the first
    ''' rule returned. A Deny rule gives False; an Allow rule that includes Write gives True; any
    ''' other rule gives False. With no rules the loop ends and the function returns False. Any
    ''' error other than PlatformNotSupportedException gives False.
    ''' </summary>
    Private Function checkPermission() As Boolean

        Try

            Dim AccessControlEntryType As String

            Dim ntAccountList As New ArrayList
            ' get the info about the directory for my project
            Dim directoryInfo As New System.IO.FileInfo(Application.StartupPath)
            ' get the directory's ACL (Access Control List)
            Dim directorySecurity As New System.Security.AccessControl.FileSecurity
            directorySecurity = directoryInfo.GetAccessControl
            ' get the Access Rules that have been created (or inherited)
            For Each accessRule As Security.AccessControl.FileSystemAccessRule In directorySecurity.GetAccessRules(True, True, Type.GetType("System.Security.Principal.NTAccount"))

                ntAccountList.Add(accessRule.IdentityReference.Value)

                AccessControlEntryType = ""

                ' determine if its an allow or deny entry
                If accessRule.AccessControlType.Equals(System.Security.AccessControl.AccessControlType.Deny) Then
                    AccessControlEntryType = "Deny"

                    Return False
                End If

                AccessControlEntryType = "Allow"

                Dim permissionList As String = ""
                If (accessRule.FileSystemRights And FileSystemRights.FullControl) = FileSystemRights.FullControl Then

                    permissionList = "Has full control"
                End If
                Dim permissionList1 As String = ""
                If (accessRule.FileSystemRights And FileSystemRights.Modify) = FileSystemRights.Modify Then

                    permissionList1 = "Has Modify security"
                End If

                Dim permissionList4 As String = ""
                If (accessRule.FileSystemRights And FileSystemRights.ReadAndExecute) = FileSystemRights.ReadAndExecute Then

                    permissionList4 = "Has Read & Execute security"
                End If

                Dim permissionList2 As String = ""
                If (accessRule.FileSystemRights And FileSystemRights.ReadData) = FileSystemRights.ReadData Then

                    permissionList2 = "Has List Folder Contents security"
                End If

                Dim permissionList5 As String = ""
                If (accessRule.FileSystemRights And FileSystemRights.Read) = FileSystemRights.Read Then

                    permissionList5 = "Has Read security"
                End If

                Dim permissionList3 As String = ""
                If (accessRule.FileSystemRights And FileSystemRights.Write) = FileSystemRights.Write Then

                    permissionList3 = "Has Write security"

                    Return True
                End If

                Return False
            Next

        Catch ex As PlatformNotSupportedException
            ' No folder access rules here (Mono): ask the system whether the folder is writable.
            Return New Mono.Unix.UnixDirectoryInfo(Application.StartupPath).CanAccess(Mono.Unix.Native.AccessModes.W_OK)
        Catch ex As Exception

            Return False
        End Try
 
    End Function

    Private Function IsConnectionAvailable() As Boolean
        Dim uri As New Uri("http://www.google.com/")
        Dim req As System.Net.WebRequest
        req = System.Net.WebRequest.Create(uri)
        Dim resp As System.Net.WebResponse
        Try
            ' The response is closed so the probe does not hold a connection open.
            resp = req.GetResponse()
            resp.Close()
            req = Nothing
            Return True
        Catch ex As Exception
            Return True
        End Try
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Worked sequence: ticks 1 to 4 see timercount 5 to 2 and set the texts, and tick 5 sees 1
        ' and changes nothing. Tick 6 sees 0 and closes if the worker is done. Otherwise the ticks
        ' continue, and the first one after the worker finishes closes the splash.
        If timercount = 5 Then
            lblLoadText.Text = "Loading Database Information ...."
        End If
        If timercount = 4 Then
            lblLoadText.Text = "Activating Banks Information ...."
        End If
        If timercount = 3 Then
            lblLoadText.Text = "Preparing Layout ...."
        End If
        If timercount = 2 Then
            lblLoadText.Text = "Opening " & SubMain.appName & "  ...."
        End If
        ' The splash closes only once the licence check has finished: under Mono a dialog does not
        ' close while the check's message box is open, and the login needs the connection string.
        If timercount <= 0 And Not BackgroundWorker1.IsBusy Then
            Timer1.Enabled = False
            Me.Close()
        End If
        ' The decrement is unconditional, so while the worker is busy the count goes negative, and
        ' the <= 0 test stays true.
        timercount = timercount - 1

    End Sub
End Class
End Namespace
