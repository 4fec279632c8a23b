' Collects hardware identifiers from the local machine, mostly through WMI queries and, for the
' first physical disk's serial, through a direct DeviceIoControl request. Each WMI method builds
' its own searcher or class, walks the returned instances and returns a string: usually the last
' or first value seen, or a fixed fallback text. GetHDDInfoString fills the nested marshalled
' classes below, passes them to DeviceIoControl in one call and decodes the returned sector with
' SwapChars. getSerialNumber is the only method that uses the class-level WMI fields and tmpStr2.
Imports System.Windows.Forms
Imports System.Management
Imports System.Runtime.InteropServices

Namespace ValmeRex
Public Class clsRetrieveComputerParts
    ''' <summary>
    ''' Eight single-byte register fields laid out in order; Size 8 keeps the marshalled block
    ''' exactly that long, so it sits at a fixed offset inside SENDCMDINPARAMS.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Size:=8)> _
    Private Class IDEREGS
        Public Features As Byte
        Public SectorCount As Byte
        Public SectorNumber As Byte
        Public CylinderLow As Byte
        Public CylinderHigh As Byte
        Public DriveHead As Byte
        Public Command As Byte
        Public Reserved As Byte
    End Class
    ''' <summary>
    ''' Input block for DeviceIoControl: 4 (BufferSize) + 8 (DriveRegs) + 1 (DriveNumber) + 3 + 16
    ''' reserved bytes gives the 32 set in Size. The constructor creates the nested class and both
    ''' arrays before any marshalling.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Size:=32)> _
    Private Class SENDCMDINPARAMS
        Public BufferSize As Integer
        Public DriveRegs As IDEREGS
        Public DriveNumber As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public Reserved As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public Reserved2 As Integer()

        Public Sub New()
            DriveRegs = New IDEREGS
            Reserved = New [Byte](2) {}
            Reserved2 = New Integer(3) {}
        End Sub
    End Class
    ''' <summary>
    ''' Status block: 1 + 1 + 2 reserved bytes + two 4-byte integers gives the 12 set in Size.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Size:=12)> _
    Private Class DRIVERSTATUS
        Public DriveError As Byte
        Public IDEStatus As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public Reserved As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public Reserved2 As Integer()

        Public Sub New()
            Reserved = New [Byte](1) {}
            Reserved2 = New Integer(1) {}
        End Sub
    End Class
    ''' <summary>
    ''' Sector returned by the drive, mapped field by field; the Char arrays hold the serial,
    ''' firmware and model text that GetHDDInfoString passes through SwapChars.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Class IDSECTOR
        Public GenConfig As Short
        Public NumberCylinders As Short
        Public Reserved As Short
        Public NumberHeads As Short
        Public BytesPerTrack As Short
        Public BytesPerSector As Short
        Public SectorsPerTrack As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public VendorUnique As Short()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public SerialNumber As Char()
        Public BufferClass As Short
        Public BufferSize As Short
        Public ECCSize As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> _
        Public FirmwareRevision As Char()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public ModelNumber As Char()
        Public MoreVendorUnique As Short
        Public DoubleWordIO As Short
        Public Capabilities As Short
        Public Reserved1 As Short
        Public PIOTiming As Short
        Public DMATiming As Short
        Public BS As Short
        Public NumberCurrentCyls As Short
        Public NumberCurrentHeads As Short
        Public NumberCurrentSectorsPerTrack As Short
        Public CurrentSectorCapacity As Integer
        Public MultipleSectorCapacity As Short
        Public MultipleSectorStuff As Short
        Public TotalAddressableSectors As Integer
        Public SingleWordDMA As Short
        Public MultiWordDMA As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=382)> _
        Public Reserved2 As Byte()
    End Class
    ''' <summary>
    ''' Output block that DeviceIoControl writes into: a length, then a DRIVERSTATUS, then the
    ''' IDSECTOR. Its marshalled size is stored in the input's BufferSize and also passed as the
    ''' output length.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Class SENDCMDOUTPARAMS
        Public BufferSize As Integer
        Public Status As DRIVERSTATUS
        Public IDS As IDSECTOR

        Public Sub New()
            Status = New DRIVERSTATUS
            IDS = New IDSECTOR
        End Sub
    End Class
    Const FILE_SHARE_READ As Short = &H1S
    Const FILE_SHARE_WRITE As Short = &H2S
    Const GENERIC_READ As Integer = &H80000000
    Const GENERIC_WRITE As Integer = &H40000000
    Const OPEN_EXISTING As Short = 3
    Const CREATE_NEW As Short = 1
    Const VER_PLATFORM_WIN32_NT As Integer = 2
    Const DFP_RECEIVE_DRIVE_DATA As Integer = &H7C088
    Const INVALID_HANDLE_VALUE As Integer = -1
    Private Declare Ansi Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer
    <DllImport("kernel32.dll")> _
    Private Shared Function CloseHandle(ByVal hObject As Integer) As Integer
    End Function
    ''' <summary>
    ''' Both buffers are classes marked In and Out, so they are copied to native memory for the call
    ''' and back afterwards; a non-zero return means success.
    ''' </summary>
    <DllImport("kernel32.dll")> _
    Private Shared Function DeviceIoControl(ByVal hDevice As Integer, ByVal dwIoControlCode As Integer, _
            <[In](), Out()> ByVal lpInBuffer As SENDCMDINPARAMS, _
            ByVal lpInBufferSize As Integer, _
            <[In](), Out()> ByVal lpOutBuffer As SENDCMDOUTPARAMS, _
            ByVal lpOutBufferSize As Integer, ByRef lpBytesReturned As Integer, _
            ByVal lpOverlapped As Integer) As Integer
    End Function

    ' Fields used by getSerialNumber
    Private tmpStr2 As String = ""
    ''' <summary>
    ''' Scope on this machine's root\cimv2 namespace and a query for every Win32_DiskDrive instance.
    ''' getSerialNumber runs oResult and reads properties from oIte, which is constructed here
    ''' without a path.
    ''' </summary>
    Private myScop As ManagementScope = New ManagementScope("\\" + Environment.MachineName + "\root\cimv2")
    Private oQuer As SelectQuery = New SelectQuery("SELECT * FROM WIN32_DiskDrive")
    Private oResult As ManagementObjectSearcher = New ManagementObjectSearcher(myScop, oQuer)
    Private oIte As ManagementObject = New ManagementObject
    
    ''' <summary>
    ''' Calls the particular CPUs processor unique ID (Not supported on all motherboards)
    ''' </summary>
    Friend Function GetProcessorID() As String
        ' This fallback text is returned when no Win32_processor instance exists; with several
        ' processors, the last one's processorId wins.
        Dim strProcessorID As String = "PROSSID"
        Dim query As New SelectQuery("Win32_processor")
        Dim search As New ManagementObjectSearcher(query)
        Dim info As ManagementObject
        For Each info In search.Get()
            strProcessorID = info("processorId").ToString
        Next
        Return strProcessorID
    End Function
    ''' <summary>
    ''' Retrieves the first mac address 
    ''' </summary>
    Friend Function GetMACAddress() As String
        'Create a new busines object and get the mac address

        Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As ManagementObjectCollection = mc.GetInstances
        Dim strMACAddress As String = String.Empty
        For Each mo As ManagementObject In moc
            ' Only the first IP-enabled adapter sets the address; once it is set, later adapters
            ' are skipped.
            If strMACAddress.Equals(String.Empty) Then
                If CBool(mo("IPEnabled")) Then strMACAddress = mo("MacAddress").ToString()
                mo.Dispose()
            End If
            ' Colons are stripped on every pass, so "00:1A:2B:3C:4D:5E" becomes "001A2B3C4D5E".
            strMACAddress = strMACAddress.Replace(":", String.Empty)
        Next
        ' When no adapter is IP-enabled the string stays empty, and "MAC" is returned instead.
        If String.IsNullOrEmpty(strMACAddress) Then
            strMACAddress = "MAC"
        End If

        Return strMACAddress

    End Function

    ''' <summary>
    ''' The letter is given without a colon: "D" builds the path win32_logicaldisk.deviceid="D:",
    ''' and Get loads that one disk's properties.
    ''' </summary>
    Friend Function GetVolumeSerial(Optional ByVal strDriveLetter As String = "C") As String

        'New instance of a Win32 LogicalDisk object
        Dim disk As ManagementObject = New ManagementObject( _
                 String.Format("win32_logicaldisk.deviceid=""{0}:""", strDriveLetter))
        'Get the Properties associated with the object
        disk.Get()
        'Return the Volume Serial Number
        Return disk("VolumeSerialNumber").ToString()
    End Function
   
    ''' <summary>
    ''' Returns the SerialNumber of the last Win32_BaseBoard instance, or an empty string when there
    ''' is none.
    ''' </summary>
    Friend Function GetMotherBoardIDold() As String
        'Get the mother board serial number

        Dim strMotherBoardID As String = String.Empty
        Dim query As New SelectQuery("Win32_BaseBoard")
        Dim search As New ManagementObjectSearcher(query)
        Dim info As ManagementObject
        For Each info In search.Get()
            strMotherBoardID = info("SerialNumber").ToString
        Next
        Return strMotherBoardID

    End Function
    ''' <summary>
    ''' Returns the last baseboard serial from the Product, SerialNumber query; the rest of the
    ''' method only displays data. Each MessageBox.Show blocks until its dialog is closed, so the
    ''' method returns only after every dialog has been dismissed.
    ''' </summary>
    Friend Function GetMotherBoardID() As String
        'Get the mother board serial number
        Dim strMotherBoardID As String = String.Empty
        Dim query As New SelectQuery("Win32_BaseBoard")
        Dim search As New ManagementObjectSearcher(query)
        Dim info As ManagementObject
        For Each info In search.Get()
            strMotherBoardID = info("SerialNumber").ToString
        Next
        Dim osearcher As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT Product, SerialNumber FROM Win32_BaseBoard")
        Dim collection As ManagementObjectCollection = osearcher.Get()
        Dim bb_serial As String = ""
        For Each mo As ManagementObject In collection

            ' DirectCast to String yields Nothing when the property is null, so the returned value
            ' can be Nothing rather than empty.
            bb_serial = DirectCast(mo("SerialNumber"), String)
        Next
        Dim wmi As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT Product, SerialNumber FROM Win32_BaseBoard")
        Dim objCol As ManagementObjectCollection = wmi.Get()
        For Each obj As ManagementObject In objCol
            Dim allProps As PropertyDataCollection = obj.Properties()

            For Each prop As PropertyData In allProps
                Dim propName As String = prop.Name
                Dim propVal As String = CStr(prop.Value)
                MessageBox.Show(propName + "  " + propVal)
            Next
            Console.WriteLine()
        Next
        Dim _searcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_BaseBoard")

        For Each queryObj As ManagementObject In _searcher.Get()
            MessageBox.Show(queryObj("SerialNumber"))
        Next
        Dim _searcher3 As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")

        For Each sInstance As ManagementObject In _searcher3.Get()
            MessageBox.Show(sInstance("SerialNumber")).ToString()
        Next

        Dim _searcher5 As ManagementObjectSearcher = New ManagementObjectSearcher("Select * from Win32_PhysicalMedia")
        Dim i As Integer = 0
        For Each storageEnum As ManagementObject In _searcher5.Get()

            If storageEnum("SerialNumber") Is Nothing Then
                MessageBox.Show("its serial number is nothing.")
            Else
                MessageBox.Show(storageEnum("SerialNumber").ToString())
            End If

        Next

        Dim classItem As New ManagementClass("Win32_LogicalDisk")
        Dim objCollection As ManagementObjectCollection = classItem.GetInstances
        Dim strVolume As String = ""
        ' Name, label and serial of each logical disk are appended with no separator, so all disks
        ' appear as one run of text in a single dialog.
        For Each objItem As ManagementObject In objCollection
            strVolume = strVolume & "Name              : " & Convert.ToString(objItem("Name"))
            strVolume = strVolume & "VolumeName        : " & Convert.ToString(objItem("VolumeName"))
            strVolume = strVolume & "VolumeSerialNumber: " & Convert.ToString(objItem("VolumeSerialNumber"))

        Next
        MessageBox.Show(strVolume)

        MessageBox.Show(GetVolumeSerial("C").ToString)
        Dim id As String = baseId()
        MessageBox.Show("BaseID" & baseId())
        MessageBox.Show(GetHDDInfoString())
        Return bb_serial

    End Function
    ''' <summary>
    ''' Joins four baseboard values in a fixed order. Each part is empty when reading it fails, so a
    ''' missing part drops out of the result instead of throwing.
    ''' </summary>
    Private Shared Function baseId() As String
        Return identifier("Win32_BaseBoard", "Model") + identifier("Win32_BaseBoard", "Manufacturer") + identifier("Win32_BaseBoard", "Name") + identifier("Win32_BaseBoard", "SerialNumber - ")
    End Function
    Private Shared Function identifier(ByVal wmiClass As String, ByVal wmiProperty As String) As String
        Dim result As String = ""
        Dim mc As New ManagementClass(wmiClass)
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        For Each mo As ManagementObject In moc
            ' Keeps the first value whose text is non-empty. A read that throws, or an empty
            ' value, leaves result blank, so the next instance is tried.
            If result = "" Then
                Try
                    result = mo(wmiProperty).ToString()
                Catch
                End Try
            End If
        Next
        Return result
    End Function
    ''' <summary>
    ''' Shows the Signature property found while looping over the Win32_DiskDrive results. tmpStr2
    ''' is a field, so when nothing is found the value from an earlier call is shown again;
    ''' exceptions are shown as text, not rethrown.
    ''' </summary>
    Public Sub getSerialNumber()
        Try

            Dim oReturn As ManagementBaseObject

            Dim oProperty As PropertyData
            For Each oReturn In oResult.Get
                For Each oProperty In oIte.Properties
                    If Not oProperty.Value Is Nothing Then
                        If oProperty.Name = "Signature" Then
                            tmpStr2 = oProperty.Value.ToString
                            Exit For
                        End If
                    End If
                Next
            Next
            MsgBox(tmpStr2)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Swaps each adjacent pair in place, so {"B","A","D","C"} becomes "ABCD"; with an odd length
    ''' the last character stays put. The caller's array is modified.
    ''' </summary>
    Private Shared Function SwapChars(ByVal chars As Char()) As String
        Dim i As Integer
        For i = 0 To chars.Length - 2 Step 2
            Dim temp As Char = chars(i)
            chars(i) = chars(i + 1)
            chars(i + 1) = temp
        Next
        Return New String(chars)
    End Function
    Friend Function GetHDDInfoString() As String
        Dim strSerialNumber As String = "SERIAL"
        Dim strModelNumber As String = " "
        Dim strFirmversion As String = " "
        Dim dummy As Integer = 0
        Dim t As Integer = 0
        Dim id As New SENDCMDINPARAMS
        Dim info As New SENDCMDOUTPARAMS
        Dim fHandle As Integer
        ' NT or down
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            ' On NT-family systems the first physical drive is opened read/write with shared
            ' access (1 Or 2 = 3); other platforms open the Smartvsd device instead.
            fHandle = CreateFile("\\.\PhysicalDrive0", GENERIC_READ Or GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, 0, OPEN_EXISTING, 0, 0)
        Else
            fHandle = CreateFile("\\.\Smartvsd", 0, 0, 0, CREATE_NEW, 0, 0)
        End If
        If fHandle <> INVALID_HANDLE_VALUE Then
            id.DriveNumber = CByte(t)
            ' The whole output block's marshalled size is given as the buffer length the driver
            ' may fill.
            id.BufferSize = Marshal.SizeOf(info)
            ' With t = 0 the drive-head byte stays &HA0; t = 1 would give &HA0 Or &H10 = &HB0.
            id.DriveRegs.DriveHead = CByte(&HA0 Or (t << 4))
            id.DriveRegs.Command = &HEC
            id.DriveRegs.SectorCount = 1
            id.DriveRegs.SectorNumber = 1
            ' A zero return keeps the default "SERIAL" text; on success, all three strings are
            ' decoded from the returned sector.
            If DeviceIoControl(fHandle, DFP_RECEIVE_DRIVE_DATA, id, Marshal.SizeOf(id), info, Marshal.SizeOf(info), dummy, 0) <> 0 Then
                strSerialNumber = SwapChars(info.IDS.SerialNumber)
                strModelNumber = SwapChars(info.IDS.ModelNumber)
                strFirmversion = SwapChars(info.IDS.FirmwareRevision)

            End If
            CloseHandle(fHandle)
        End If
        ' Trim removes leading and trailing spaces from the fixed-length serial field.
        Return strSerialNumber.Trim
    End Function

End Class
End Namespace
