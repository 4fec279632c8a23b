''' <summary>
''' Bank accounts of the companies, and the completion of a cheque book.
''' </summary>
Public Class clsAccount
    Dim objDL As New DL.clsAccount

    Public Sub DBInsert(ByVal obj As Modal.clsAccount)
        objDL.DBInsert(obj)
    End Sub

    ''' <summary>
    ''' The row is chosen by the AccountID argument, not by obj. CompID is not among the updated
    ''' columns, so an account keeps its company.
    ''' </summary>
    Public Sub DBUpdate(ByVal AccountID As Integer, ByVal obj As Modal.clsAccount)
        objDL.DBUpdate(AccountID, obj)
    End Sub

    ''' <summary>
    ''' Returns the active accounts of every company; SelectByCompID is the per-company form.
    ''' </summary>
    Public Function SelectActive() As DataTable
        Return objDL.SelectActive()
    End Function

    Public Function SelectAllAcct() As DataTable
        Return objDL.SelectAllAcct()
    End Function

    ''' <summary>
    ''' Includes inactive accounts, unlike SelectByCompID below.
    ''' </summary>
    Public Function SelectAllbyCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectAllbyCompID(CompID)
    End Function

    Public Function SelectByCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectByCompID(CompID)
    End Function

    Public Function SelectByAcctID(ByVal AccountID As Integer) As DataTable
        Return objDL.SelectByAcctID(AccountID)
    End Function

    ''' <summary>
    ''' Sets Complete on the ChequeBook row with this CheqBookID and leaves the Account table
    ''' untouched.
    ''' </summary>
    Public Sub UpdateCompleteChqBook(ByVal CheqBookID As Integer)
        objDL.UpdateCompleteChqBook(CheqBookID)
    End Sub
End Class
