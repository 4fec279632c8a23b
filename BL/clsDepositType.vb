''' <summary>
''' Deposit types.
''' </summary>
Public Class clsDepositType
    Dim objDL As New DL.clsDepositType

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsDepositType)
        objDL.DBInsert(obj)
    End Sub

    ''' <summary>
    ''' Insert and update both take the whole object; no ID is passed separately.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsDepositType)
        objDL.DBUpdate(obj)
    End Sub
End Class
