''' <summary>
''' Account codes under a category (ACCode).
''' </summary>
Public Class clsACCode
    Dim objDL As New DL.clsACCode

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    ''' <summary>
    ''' Returns only the codes whose CatID equals the argument, with columns in CodeID, CatID,
    ''' AcctCode, Description order.
    ''' </summary>
    Public Function SelectbyACCatID(ByVal CatID As Integer) As DataTable
        Return objDL.SelectbyACCatID(CatID)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAcct_Code)
        objDL.DBInsert(obj)
    End Sub

    ''' <summary>
    ''' This also rewrites CatID, so an update can move a code to another category.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsAcct_Code)
        objDL.DBUpdate(obj)
    End Sub
End Class
