Imports BL
Imports System.Management
Imports System.Diagnostics
Imports System.IO

Namespace GUI
Module SubMain
    Public App_Language As String
    Public SoftwareType As String = "Trial"
    Public AddUser As Boolean
    Public CompID As Integer
    Public LoginName As String
    Public Company As String
    Public Comp_Country As String
    Public Language As String
    Public DepositPrintRange As Boolean
    Public AddAmtFormat As Boolean
    Dim obj As New clsRetrieveComputerParts
    ''' <summary>
    ''' Licence file beside the executable; Main calls readFile only when this file exists.
    ''' </summary>
    Dim FILE_NAME As String = Application.StartupPath & "\License.txt"
    ''' <summary>
    ''' Becomes True only when the licence's stored serial matches the value returned for drive "C",
    ''' and is set back to False on a mismatch.
    ''' </summary>
    Public isRegistered As Boolean = False
    Public producttype As String = "Trial", customername As String
    Dim HardDiskID As String
    Public ChequeWidth As Integer
    ''' <summary>
    ''' Fields of the decrypted licence text split on "*". Main reads index 0 as the product type, 1
    ''' as the customer name and 3 as the stored serial; index 2 is not read here.
    ''' </summary>
    Dim tempFile() As String
    ''' <summary>
    ''' Decrypted licence text. An empty file leaves it Nothing, and in VB Nothing = "" is True, so
    ''' Main falls back to Trial.
    ''' </summary>
    Dim input As String

    ' Set by SplashScreen2 from the settings and the licence check; the defaults keep Trial.
    Public appName, iconPath, conn_String, showMenu, softwareversion As String
    Public TrialEnd As String = "00"
    Public trailexpiredate, tempOutput, output As String
    Public show_Instruction As Boolean
    ' Set by FrmLogin from the user's row: UserType ("Maker"/"Checker") and AllowSignature ("TRUE").
    Public user_type, original_user_type, allowSignature As String

    Private appPro() As Process
    Private strModName As String
    Private strProcName As String
    Private imgToolbarHover As Image

    ''' <summary>
    ''' The toolbar buttons' hover background, read from disk on the first call and shared by every
    ''' screen. A missing file throws, as each screen's hover handler expects.
    ''' </summary>
    Public Function ToolbarHoverImage() As Image
        ' Loaded lazily once, then the same Image instance is returned to every caller.
        If imgToolbarHover Is Nothing Then imgToolbarHover = Image.FromFile(Application.StartupPath & "\Image\Toolbar\Bgyellow.jpg")
        Return imgToolbarHover
    End Function

    Public Sub Main()
        strModName = Process.GetCurrentProcess.MainModule.ModuleName
        strProcName = System.IO.Path.GetFileNameWithoutExtension(strModName)
        ' The current process is among those returned, so a length above 1 means another copy with
        ' the same executable name is running, and End stops this one at once.
        appPro = Process.GetProcessesByName(strProcName)
        If appPro.Length > 1 Then
            MessageBox.Show("The application is already opened.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If
        Try
            ' No file gives Trial for "Demo Company"; an empty decrypted text also gives Trial;
            ' otherwise the split fields decide the edition.
            If Not File.Exists(FILE_NAME) Then
                SoftwareType = "Trial"
                customername = "Demo Company"
                producttype = "Trial"
            Else
                readFile()
                If input = "" Then
                    SoftwareType = "Trial"
                    producttype = "Trial"
                Else
                    producttype = tempFile(0).ToString()
                    customername = tempFile(1).ToString()
                    HardDiskID = tempFile(3).ToString()
                    If obj.GetVolumeSerial("C") = HardDiskID Then ' check for same computer and hard drive
                        ' Codes match case-insensitively, so "prof" gives Pro. An unrecognised
                        ' code such as "GOLD" leaves SoftwareType at its default "Trial", yet
                        ' isRegistered still becomes True.
                        If producttype.ToUpper = "ENTP" Then
                            SoftwareType = "Enterprise"
                        ElseIf producttype.ToUpper = "PROF" Then
                            SoftwareType = "Pro"
                        ElseIf producttype.ToUpper = "LITE" Then
                            SoftwareType = "Lite"
                        End If
                        isRegistered = True
                    Else
                        MessageBox.Show("ValmeRex is already registered in another computer with same Registration Code.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        SoftwareType = "Trial"
                        producttype = "Trial"
                        isRegistered = False
                    End If
                End If
            End If
            ' The splash is shown modally before login. The main form runs only when the login
            ' form reports authentication, and it receives the language chosen at login.
            SplashScreen2.ShowDialog()
            Dim isAuthenticated As Boolean
            Using objLogin As New FrmLogin
                objLogin.ShowDialog()
                isAuthenticated = objLogin.authenticated
                App_Language = objLogin.Login_lang
            End Using
            If isAuthenticated Then
                FrmMainForm.language = App_Language
                Application.Run(FrmMainForm)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ' if read from txt file
    Public Sub readFile()
        ' Key and IV are both built from the same fixed string, so the licence file must have been
        ' written with the matching pair for Decrypt to succeed.
        Dim key As Byte() = Encryption.CreateKey("<LICENSE_KEY_PLACEHOLDER>")
        Dim iv As Byte() = Encryption.CreateIV("<LICENSE_KEY_PLACEHOLDER>")
        Dim fi As New IO.FileInfo(FILE_NAME)
        Dim fs As IO.FileStream = fi.OpenRead
        Dim fileSize As Long

        fileSize = fs.Length
        If fileSize > 0 Then
            ' An upper bound of fileSize - 1 gives exactly fileSize bytes. CInt limits this to
            ' sizes that fit an Integer.
            Dim data(CInt(fileSize - 1)) As Byte
            fs.Read(data, 0, CInt(fileSize))
            fs.Close()
            input = EncryptStream.Decrypt(data, key, iv)
            ' Split returns every piece between "*" separators, so a text with fewer than four
            ' fields leaves index 3 absent.
            tempFile = Split(input, "*")
            data = Nothing
            fs.Dispose()
        Else
            fs.Dispose()
        End If
    End Sub
End Module
End Namespace
