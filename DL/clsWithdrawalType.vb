''' <summary>
''' Data access for WithdrawalType rows. The Modal name WithdrawTypeName is the column
''' WithdrawalName.
''' </summary>
Public Class clsWithdrawalType
    ''' <summary>
    ''' Has no company filter, so every withdrawal type is returned.
    ''' </summary>
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select WithdrawalTypeID, WithdrawalName, Description from WithdrawalType")
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsWithdrawalType)
        clsCommand.Execute("Insert into WithdrawalType(WithdrawalName, Description) Values(?, ?)", clsCommand.Plain(obj.WithdrawTypeName), clsCommand.Plain(obj.Description))
    End Sub

    ''' <summary>
    ''' The row is found by WithdrawalTypeID, so both the name and the description can change. An ID
    ''' with no row updates nothing and raises nothing here.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsWithdrawalType)
        clsCommand.Execute("Update WithdrawalType set WithdrawalName=?, Description=? where WithdrawalTypeID=?", clsCommand.Plain(obj.WithdrawTypeName), clsCommand.Plain(obj.Description), obj.WithdrawalTypeID)
    End Sub
End Class
