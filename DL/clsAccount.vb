''' <summary>
''' Data access for Account rows. Columns come back as AccountID, AccountNumber, BankCode, then the
''' rest: the forms read the first three by position.
''' </summary>
Public Class clsAccount
    Const strColumns As String = "AccountID, AccountNumber, BankCode, CompID, CurrencyCode, StartChequeNo, EndChequeNo, NumberofCheque, OpeningBalance, Active, AuthorizedPerson, MainUnit, FractionUnit, ShowBefore"

    Public Sub DBInsert(ByVal obj As Modal.clsAccount)
        clsCommand.Execute("Insert into Account(AccountNumber, AuthorizedPerson, BankCode, CompID, CurrencyCode, OpeningBalance, MainUnit, FractionUnit, Active, NumberofCheque, StartChequeNo, EndChequeNo) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
            obj.AccountNumber, obj.AuthorizedPerson, obj.BankCode, obj.CompID, obj.CurrencyCode, obj.OpeningBalance, obj.MainUnit, obj.FractionUnit, obj.Active, obj.NumberofCheque, obj.StartChequeNo, obj.EndChequeNo)
    End Sub

    Public Sub DBUpdate(ByVal AccountID As Integer, ByVal obj As Modal.clsAccount)
        clsCommand.Execute("Update Account set AccountNumber=?, AuthorizedPerson=?, BankCode=?, CurrencyCode=?, OpeningBalance=?, MainUnit=?, FractionUnit=?, Active=?, NumberofCheque=?, StartChequeNo=?, EndChequeNo=? where AccountID=?", _
            obj.AccountNumber, obj.AuthorizedPerson, obj.BankCode, obj.CurrencyCode, obj.OpeningBalance, obj.MainUnit, obj.FractionUnit, obj.Active, obj.NumberofCheque, obj.StartChequeNo, obj.EndChequeNo, AccountID)
    End Sub

    Public Function SelectActive() As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Account where Active=True")
    End Function

    Public Function SelectAllAcct() As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Account")
    End Function

    ''' <summary>
    ''' Active and inactive accounts of a company.
    ''' </summary>
    Public Function SelectAllbyCompID(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Account where CompID=?", CompID)
    End Function

    ''' <summary>
    ''' The active accounts of a company.
    ''' </summary>
    Public Function SelectByCompID(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Account where CompID=? and Active=True", CompID)
    End Function

    Public Function SelectByAcctID(ByVal AccountID As Integer) As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Account where AccountID=?", AccountID)
    End Function

    ''' <summary>
    ''' Marks a cheque book as used up (the argument is its CheqBookID).
    ''' </summary>
    Public Sub UpdateCompleteChqBook(ByVal CheqBookID As Integer)
        clsCommand.Execute("Update ChequeBook set Complete=True where CheqBookID=?", CheqBookID)
    End Sub
End Class
