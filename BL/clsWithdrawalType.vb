''' <summary>
''' Withdrawal types.
''' </summary>
Public Class clsWithdrawalType
    ''' <summary>
    ''' Each method forwards to this DL object unchanged, and no ID is passed apart from the object.
    ''' </summary>
    Dim objDL As New DL.clsWithdrawalType

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsWithdrawalType)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsWithdrawalType)
        objDL.DBUpdate(obj)
    End Sub
End Class
