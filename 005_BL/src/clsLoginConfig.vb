''' <summary>
''' Login settings. The forms declare it but call no member of it, so it holds none.
''' </summary>
Public Class clsLoginConfig
End Class
