''' <summary>
''' Data access for ChequeBook rows (key CheqBookID; the issued-cheque table calls it ChequeBookID).
''' </summary>
Public Class clsChequeBook
    Public Sub DBInsert(ByVal obj As Modal.clsChequeBook)
        clsCommand.Execute("Insert into ChequeBook(AccountID, BookName, NoofCheque, StartNo, EndNo, Complete) Values(?, ?, ?, ?, ?, ?)", _
            obj.AccountID, obj.BookName, obj.NoofCheque, obj.StartNo, obj.EndNo, obj.Complete)
    End Sub

    ''' <summary>
    ''' The books of an account still in use (not Complete), the current one first.
    ''' </summary>
    Public Function SelectByAccountID(ByVal AccountID As Integer) As DataTable
        Return clsCommand.GetTable("Select CheqBookID, BookName, AccountID, NoofCheque, StartNo, EndNo, Complete from ChequeBook where AccountID=? and Complete=False order by CheqBookID", AccountID)
    End Function

    Public Function SelectByChqBookID(ByVal CheqBookID As Integer) As DataTable
        Return clsCommand.GetTable("Select CheqBookID, BookName, AccountID, NoofCheque, StartNo, EndNo, Complete from ChequeBook where CheqBookID=?", CheqBookID)
    End Function

    Public Function SelectMaxChqBookNumber(ByVal AccountID As Integer) As Integer
        Return clsCommand.GetInteger("Select Max(CheqBookID) from ChequeBook where AccountID=?", AccountID)
    End Function

    ''' <summary>
    ''' The cheque numbers already issued from one book of an account.
    ''' </summary>
    Public Function Get_ChqNo(ByVal AccountID As Integer, ByVal CheqBookID As Integer) As DataTable
        Return clsCommand.GetTable("Select ChequeNumber from IssuedChq_Voucher where AccountID=? and ChequeBookID=?", AccountID, CheqBookID)
    End Function
End Class
