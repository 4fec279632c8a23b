' Runs a full garbage collection and finalizers, then on NT-family Windows trims the process
' working set.
Namespace ValmeRex
Public Class clsMemoryManagement
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" _
        (ByVal process As IntPtr, _
        ByVal minimumWorkingSetSize As IntPtr, _
        ByVal maximumWorkingSetSize As IntPtr) As Integer

    Public Overloads Shared Sub FlushMemory()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            ' Both sizes set to -1 ask Windows to remove as many pages as possible.
            SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, New IntPtr(-1), New IntPtr(-1))
        End If
    End Sub
End Class
End Namespace
