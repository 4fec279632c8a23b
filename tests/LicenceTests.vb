Imports System.Reflection
Imports Xunit
Imports ValmeRex

' The licence hosts: this machine's identity through the System.Management stand-in, the licence
' file's encryption, the trial clock check, and the refusing licence server (stubs/LicenceServer).
Public Class LicenceTests
    ''' <summary>
    ''' 0 means the server is not started yet. The value is shared by every test in the process and
    ''' read under the lock.
    ''' </summary>
    Private Shared serverPort As Integer = 0

    ' Starts the licence server stand-in once on a free loopback port, points the program's service
    ' URL setting and the internet probe (default web proxy) at it; returns its base address.
    Friend Shared Function StartLicenceServer() As String
        ' The lock on the class type makes concurrent callers start the server at most once.
        SyncLock GetType(LicenceTests)
            If serverPort = 0 Then
                serverPort = LicenceServer.Server.Start(0)
                Dim url As String = "http://127.0.0.1:" & serverPort & "/ACTIVATION/Service1.asmx"
                ' My.MySettings is the program's generated settings class, which VB makes Friend.
                ' It is reached by name on the program assembly through reflection.
                Dim settingsType As Type = GetType(clsRetrieveComputerParts).Assembly.GetType("My.MySettings")
                Dim settings = CType(settingsType.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
                ' Setting the value through the ApplicationSettingsBase indexer changes it in
                ' memory for this process only. Nothing saves it.
                settings("ValmeRex_7_0_1_RegistrationSerivce_Service1") = url
                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & serverPort)
            End If
            Return "http://127.0.0.1:" & serverPort
        End SyncLock
    End Function

    ''' <summary>
    ''' Invokes a non-public instance method by name. GetMethod returns Nothing for a missing name,
    ''' so a renamed method fails here with NullReferenceException.
    ''' </summary>
    Private Shared Function CallFriend(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Private Shared Function CpuInfo(key As String) As Integer
        ' Takes the first line whose key, before the colon, matches. On machines with several
        ' processors that is the first processor's entry.
        Dim line = IO.File.ReadLines("/proc/cpuinfo").First(Function(l) l.Split(":"c)(0).Trim() = key)
        Return CInt(line.Split(":"c)(1).Trim())
    End Function

    <Fact>
    Public Sub RetrieveComputerPartsReturnsThisMachinesValues()
        Dim parts As New clsRetrieveComputerParts()

        Dim machineId As String = IO.File.ReadAllText("/etc/machine-id").Trim()
        ' The volume serial is expected to be the first 8 characters of machine-id in capitals.
        Assert.Equal(machineId.Substring(0, 8).ToUpper(), CallFriend(parts, "GetVolumeSerial", "C"))

        ' Interfaces are taken in ordinal name order, skipping those without an address file. The
        ' expected MAC is the first 17-character address that isn't all zeros, with colons removed
        ' and in capitals.
        Dim firstMac As String = IO.Directory.GetDirectories("/sys/class/net").OrderBy(Function(d) d, StringComparer.Ordinal) _
            .Where(Function(d) IO.File.Exists(IO.Path.Combine(d, "address"))) _
            .Select(Function(d) IO.File.ReadAllText(IO.Path.Combine(d, "address")).Trim()) _
            .First(Function(a) a.Length = 17 AndAlso a <> "00:00:00:00:00:00")
        Assert.Equal(firstMac.Replace(":", "").ToUpper(), CallFriend(parts, "GetMACAddress"))

        ' ProcessorId is CPUID leaf 1 (EDX, EAX); EAX holds the family, model and stepping.
        Dim id As String = CStr(CallFriend(parts, "GetProcessorID"))
        Assert.Equal(16, id.Length)
        ' Example: EAX &H000906EA gives stepping &HA = 10, model &HE Or (9 << 4) = 158 and family
        ' 6 + 0 = 6.
        Dim eax As UInteger = Convert.ToUInt32(id.Substring(8), 16)
        Assert.Equal(CpuInfo("stepping"), CInt(eax And &HFUI))
        Assert.Equal(CpuInfo("model"), CInt((eax >> 4 And &HFUI) Or (eax >> 16 And &HFUI) << 4))
        Assert.Equal(CpuInfo("cpu family"), CInt((eax >> 8 And &HFUI) + (eax >> 20 And &HFFUI)))
        ' The floating point unit (EDX bit 0) is there on every x86 processor.
        Assert.Equal(1UI, Convert.ToUInt32(id.Substring(0, 8), 16) And 1UI)
    End Sub

    <Fact>
    Public Sub LicenceFileTextComesBackOnlyWithTheSamePassPhrase()
        Dim plain As String = "TRAIL30*PC1*01/02/2024*AB12CD34*0000*0A0B*ALNENEX"
        Dim key = Encryption.CreateKey("<LICENSE_PASS_PHRASE>"), iv = Encryption.CreateIV("<LICENSE_PASS_PHRASE>")
        ' The ciphertext must not show the plain text's marker, and decrypting with the same key
        ' and IV returns the text exactly.
        Dim data As Byte() = EncryptStream.Encrypt(plain, key, iv)
        Assert.DoesNotContain("TRAIL30", System.Text.Encoding.UTF8.GetString(data))
        Assert.Equal(plain, EncryptStream.Decrypt(data, key, iv))

        Dim otherKey = Encryption.CreateKey("<license-encryption-secret>"), otherIv = Encryption.CreateIV("<license-encryption-secret>")
        Dim read As String = Nothing
        ' A different key either throws CryptographicException or yields other text. Both pass,
        ' because read stays Nothing or differs from plain.
        Try
            read = EncryptStream.Decrypt(data, otherKey, otherIv)
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual(plain, read)
    End Sub

    <Fact>
    Public Sub TrialClockCheckRefusesAClockSetBackAndAnExpiredTrial()
        Dim fileDate As Date = Now.Date.AddDays(-10)
        ' The later date comes first and the earlier second. Here both lie around today in order,
        ' so nothing is detected.
        Assert.False(ClockManipulationDetector.DetectClockManipulation(fileDate.AddDays(30), fileDate))
        ' Both dates lie ahead of now, as a clock set back would leave them, and this counts as
        ' manipulation.
        Assert.True(ClockManipulationDetector.DetectClockManipulation(Now.AddDays(32), Now.AddDays(2)))
        ' Both dates have already passed, which is the expired case, and it is refused.
        Assert.True(ClockManipulationDetector.DetectClockManipulation(Now.AddDays(-1), Now.AddDays(-31)))
    End Sub

    <Fact>
    Public Sub ShippedSettingsPointEveryServiceAtTheLoopbackServer()
        ' Climbs four levels from the test output folder to the program's source app.config, so
        ' the settings are checked as they ship.
        Dim config = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "ValmeRex", "app.config"))
        Dim urls = config.Descendants("setting").Where(Function(s) s.Value.Contains("://")).ToList()
        ' Exactly 5 settings hold URLs, and each must begin with the loopback base.
        Assert.Equal(5, urls.Count)
        Assert.All(urls, Sub(s) Assert.StartsWith("http://127.0.0.1:18733/", s.Value.Trim()))
    End Sub

    <Fact>
    Public Sub LicenceServiceRefusesTrialActivationAndUninstall()
        StartLicenceServer()
        ' The service client takes its Url from the settings changed in StartLicenceServer, so its
        ' calls reach the local server.
        Dim ws As New RegistrationSerivce.Service1()
        ws.AuthHeaderValue = New RegistrationSerivce.AuthHeader()
        Assert.StartsWith("http://127.0.0.1:", ws.Url)
        ' The expected values are the server's fixed replies for a trial check, both activation
        ' calls and the uninstall call.
        Assert.Equal("101", ws.Trailchecker("PC1", "SERIAL", "MAC", "PROSSID", "TRIAL30", Now))
        Assert.Equal(0, CInt(ws.ActivationProcess("CODE", "SERIAL", "MAC", "PROSSID", "PC1", "", Now).Tables(0).Rows(0)("Status")))
        Assert.Equal(0, CInt(ws.ActivationProcessforOEM("CODE", "SERIAL", "MAC", "PROSSID", "PC1", Now, "ValmeRex 8.0", "").Tables(0).Rows(0)("Status")))
        Assert.False(ws.uninstallAndRegister("CODE", "SERIAL"))
    End Sub
End Class
