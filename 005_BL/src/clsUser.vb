''' <summary>
''' Login users (one row per user and company) and the tabs the main window reopens.
''' </summary>
Public Class clsUser
    Dim objDL As New DL.clsUsers

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Function SelectName() As DataTable
        Return objDL.SelectName()
    End Function

    Public Function SelectNameByCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectNameByCompID(CompID)
    End Function

    Public Function SelectUser(ByVal CompID As Integer, ByVal UserName As String) As DataTable
        Return objDL.SelectUser(CompID, UserName)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsUser)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsUser)
        objDL.DBUpdate(obj)
    End Sub

    Public Sub DBDelete(ByVal obj As Modal.clsUser)
        objDL.DBDelete(obj)
    End Sub
End Class
