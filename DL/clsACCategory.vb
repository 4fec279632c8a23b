''' <summary>
''' Data access for ACCategory rows (account categories of voucher lines).
''' </summary>
Public Class clsACCategory
    Public Function SelectAll() As DataTable
        ' Returns every category, with columns in CatID, CatName, Description order.
        Return clsCommand.GetTable("Select CatID, CatName, Description from ACCategory")
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAcct_Category)
        ' CatID is left out, so its value comes from the database.
        clsCommand.Execute("Insert into ACCategory(CatName, Description) Values(?, ?)", obj.CatName, obj.Description)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsAcct_Category)
        ' Placeholders bind by position: CatName, Description, then CatID for the where clause.
        clsCommand.Execute("Update ACCategory set CatName=?, Description=? where CatID=?", obj.CatName, obj.Description, obj.CatID)
    End Sub
End Class
