''' <summary>
''' Data access for ACCode rows (account codes under a category). Columns come back as CodeID,
''' CatID, AcctCode, Description: the forms read them by position.
''' </summary>
Public Class clsACCode
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select CodeID, CatID, AcctCode, Description from ACCode")
    End Function

    Public Function SelectbyACCatID(ByVal CatID As Integer) As DataTable
        Return clsCommand.GetTable("Select CodeID, CatID, AcctCode, Description from ACCode where CatID=?", CatID)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAcct_Code)
        clsCommand.Execute("Insert into ACCode(CatID, AcctCode, Description) Values(?, ?, ?)", obj.CatID, obj.AcctCode, obj.Description)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsAcct_Code)
        clsCommand.Execute("Update ACCode set CatID=?, AcctCode=?, Description=? where CodeID=?", obj.CatID, obj.AcctCode, obj.Description, obj.CodeID)
    End Sub
End Class
