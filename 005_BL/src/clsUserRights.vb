''' <summary>
''' A user's rights (User_Rights).
''' </summary>
Public Class clsUserRights
    Dim objDL As New DL.clsUserRights

    Public Function SelectbyUserID(ByVal UserName As String) As DataTable
        Return objDL.SelectbyUserID(UserName)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsUser)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBDelete(ByVal UserName As String)
        objDL.DBDelete(UserName)
    End Sub
End Class
