Namespace ValmeRex
''' <summary>
''' Frees memory after the licence file is read; the work is clsMemoryManagement.FlushMemory.
''' </summary>
Public Class clsReduceMemory
    Public Sub ReduceMemory()
        clsMemoryManagement.FlushMemory()
    End Sub
End Class
End Namespace
