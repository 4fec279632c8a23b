''' <summary>
''' Companies and their settings.
''' </summary>
Public Class clsCompany
    Dim objDL As New DL.clsCompany

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    ''' <summary>
    ''' Returns a table, not a company object, even for a single ID.
    ''' </summary>
    Public Function SelectByID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectByID(CompID)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsCompany)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsCompany)
        objDL.DBUpdate(obj)
    End Sub

    ''' <summary>
    ''' UpdateAmountFormat, UpdateDepositReceipt and UpdateVoucherReceipt each forward the whole
    ''' company object to their own DL method; which fields are saved is decided there.
    ''' </summary>
    Public Sub UpdateAmountFormat(ByVal obj As Modal.clsCompany)
        objDL.UpdateAmountFormat(obj)
    End Sub

    Public Sub UpdateDepositReceipt(ByVal obj As Modal.clsCompany)
        objDL.UpdateDepositReceipt(obj)
    End Sub
    Public Sub UpdateVoucherReceipt(ByVal obj As Modal.clsCompany)
        objDL.UpdateVoucherReceipt(obj)
    End Sub
End Class
