''' <summary>
''' The remembered login of the login dialog.
''' </summary>
Public Class clsLoginConfig
    Dim objDL As New DL.clsLoginConfig

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Sub DBUpdate(ByVal obj As Modal.clsLoginConfig)
        objDL.DBUpdate(obj)
    End Sub
End Class
