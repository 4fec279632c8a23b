''' <summary>
''' Data access for the one-row LoginConfig table: the login the dialog offers again when
''' "Remember" was ticked.
''' </summary>
Public Class clsLoginConfig
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select LoginDefault, Remember, UserName, [Password], CompanyName from LoginConfig")
    End Function

    ''' <summary>
    ''' Replaces the stored row, in one transaction.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsLoginConfig)
        Dim Cmd As New clsCommand
        Try
            Cmd.Run("Delete from LoginConfig")
            Cmd.Run("Insert into LoginConfig(LoginDefault, Remember, UserName, [Password], CompanyName) Values(?, ?, ?, ?, ?)", _
                obj.LoginDefault, obj.Remember, clsCommand.Plain(obj.UserName), clsCommand.Plain(obj.Password), clsCommand.Plain(obj.CompanyName))
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub
End Class
