''' <summary>
''' Cheque books of an account and the cheque numbers used from them.
''' </summary>
Public Class clsChequeBook
    ''' <summary>
    ''' A cheque book is marked complete through clsAccount.UpdateCompleteChqBook, not here.
    ''' </summary>
    Dim objDL As New DL.clsChequeBook

    Public Sub DBInsert(ByVal obj As Modal.clsChequeBook)
        objDL.DBInsert(obj)
    End Sub

    Public Function SelectByAccountID(ByVal AccountID As Integer) As DataTable
        Return objDL.SelectByAccountID(AccountID)
    End Function

    Public Function SelectByChqBookID(ByVal CheqBookID As Integer) As DataTable
        Return objDL.SelectByChqBookID(CheqBookID)
    End Function

    ''' <summary>
    ''' The Integer comes straight from DL, keyed only by AccountID.
    ''' </summary>
    Public Function SelectMaxChqBookNumber(ByVal AccountID As Integer) As Integer
        Return objDL.SelectMaxChqBookNumber(AccountID)
    End Function

    ''' <summary>
    ''' Both the account and the cheque book IDs are passed; DL decides which cheque numbers come
    ''' back.
    ''' </summary>
    Public Function Get_ChqNo(ByVal AccountID As Integer, ByVal CheqBookID As Integer) As DataTable
        Return objDL.Get_ChqNo(AccountID, CheqBookID)
    End Function
End Class
