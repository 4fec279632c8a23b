''' <summary>
''' A company's voucher item list.
''' </summary>
Public Class clsVoucher_Item
    Dim objDL As New DL.clsVoucher_Item

    Public Function SelectByCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectByCompID(CompID)
    End Function

    ''' <summary>
    ''' Insert and update take the whole item object.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsVoucher_Item)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsVoucher_Item)
        objDL.DBUpdate(obj)
    End Sub

    ''' <summary>
    ''' Deletes by ItemID alone, with no CompID, though items are selected per company.
    ''' </summary>
    Public Sub DBDelete(ByVal ItemID As Integer)
        objDL.DBDelete(ItemID)
    End Sub
End Class
