''' <summary>
''' Account categories of voucher lines (ACCategory).
''' </summary>
Public Class clsACCategory
    ''' <summary>
    ''' Every method forwards to this DL object with its arguments unchanged.
    ''' </summary>
    Dim objDL As New DL.clsACCategory

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAcct_Category)
        objDL.DBInsert(obj)
    End Sub

    ''' <summary>
    ''' The row is matched on obj.CatID, which the insert leaves out.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsAcct_Category)
        objDL.DBUpdate(obj)
    End Sub
End Class
