''' <summary>
''' A user's rights (User_Rights).
''' </summary>
Public Class clsUserRights
    Dim objDL As New DL.clsUserRights

    ''' <summary>
    ''' The key passed is the user name string.
    ''' </summary>
    Public Function SelectbyUserID(ByVal UserName As String) As DataTable
        Return objDL.SelectbyUserID(UserName)
    End Function

    ''' <summary>
    ''' Takes the same Modal.clsUser object that clsUser.DBInsert takes.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsUser)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBDelete(ByVal UserName As String)
        objDL.DBDelete(UserName)
    End Sub

    ''' <summary>
    ''' This method and DBUpdateSave_User_Form each pass one Boolean, then the user name it applies
    ''' to.
    ''' </summary>
    Public Sub DBUpdateBackupPrompt(ByVal prompt As Boolean, ByVal uname As String)
        objDL.DBUpdateBackupPrompt(prompt, uname)
    End Sub

    Public Sub DBUpdateSave_User_Form(ByVal saveUserForm As Boolean, ByVal uname As String)
        objDL.DBUpdateSave_User_Form(saveUserForm, uname)
    End Sub
End Class
