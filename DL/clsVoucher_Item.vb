''' <summary>
''' Data access for Voucher_Items rows, a company's predefined voucher lines (Modal.clsVoucher_Item).
''' </summary>
Public Class clsVoucher_Item
    ''' <summary>
    ''' Filters on ItemCompID, this table's company column, and sorts by ItemID so the lines come
    ''' back in a fixed order.
    ''' </summary>
    Public Function SelectByCompID(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select ItemID, ItemCompID, Item, ACCat, ACCode, Amount from Voucher_Items where ItemCompID=? order by ItemID", CompID)
    End Function

    ''' <summary>
    ''' ItemID is not supplied here, yet DBUpdate and DBDelete find rows by it alone.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsVoucher_Item)
        clsCommand.Execute("Insert into Voucher_Items(ItemCompID, Item, ACCat, ACCode, Amount) Values(?, ?, ?, ?, ?)", obj.ItemCompID, clsCommand.Plain(obj.Item), obj.ACCat, obj.ACCode, obj.Amount)
    End Sub

    ''' <summary>
    ''' ItemCompID is not in the SET list, so an update never moves a line to another company.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsVoucher_Item)
        clsCommand.Execute("Update Voucher_Items set Item=?, ACCat=?, ACCode=?, Amount=? where ItemID=?", clsCommand.Plain(obj.Item), obj.ACCat, obj.ACCode, obj.Amount, obj.ItemID)
    End Sub

    ''' <summary>
    ''' Takes the bare key and makes no company check.
    ''' </summary>
    Public Sub DBDelete(ByVal ItemID As Integer)
        clsCommand.Execute("Delete from Voucher_Items where ItemID=?", ItemID)
    End Sub
End Class
