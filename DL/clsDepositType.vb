''' <summary>
''' Data access for DepositType rows. The Modal name DepositTypeName is the column DepositName.
''' </summary>
Public Class clsDepositType
    ''' <summary>
    ''' Columns come back in a fixed order, DepositTypeID first, in a new table each call; a read
    ''' error is passed on to the caller.
    ''' </summary>
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select DepositTypeID, DepositName, Description from DepositType")
    End Function

    ''' <summary>
    ''' Both texts go through Plain, and an unset one is stored as "".
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsDepositType)
        clsCommand.Execute("Insert into DepositType(DepositName, Description) Values(?, ?)", clsCommand.Plain(obj.DepositTypeName), clsCommand.Plain(obj.Description))
    End Sub

    ''' <summary>
    ''' The row is found by DepositTypeID, which is never changed.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsDepositType)
        clsCommand.Execute("Update DepositType set DepositName=?, Description=? where DepositTypeID=?", clsCommand.Plain(obj.DepositTypeName), clsCommand.Plain(obj.Description), obj.DepositTypeID)
    End Sub
End Class
