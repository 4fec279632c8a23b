''' <summary>
''' Data access for Deposit rows. A deposit has no CompID of its own: it belongs to the company of
''' its account.
''' </summary>
Public Class clsDepositDetail
    ' The receipt print set: DepositID, DepositDate first (read by position), the deposit type as
    ' DepositFor and the customer as Customer with the customer's address.
    Const strReceipt As String = "Select Deposit.DepositID, Deposit.DepositDate, Account.BankCode, Account.AccountNumber, DepositType.DepositName as DepositFor, Customer_Payee.Name as Customer, Deposit.Amount, Company.CompanyName, Deposit.Description, Deposit.ReceiptNo, Deposit.ReceiptYear, Deposit.AccountID, " & _
        "Customer_Payee.Address1, Customer_Payee.Address2, Customer_Payee.PhoneNumber, Customer_Payee.FaxNumber, Customer_Payee.Email, Customer_Payee.Country, Customer_Payee.PostalCode, Company.TaxReference1, Company.TaxReference2, Company.TaxReference3 " & _
        "from (((Deposit inner join Account on Deposit.AccountID=Account.AccountID) inner join Company on Account.CompID=Company.CompID) left join DepositType on Deposit.DepositTypeID=DepositType.DepositTypeID) left join Customer_Payee on Deposit.PayeeID=Customer_Payee.ID "

    Public Sub DBInsert(ByVal obj As Modal.clsDepositDetail)
        clsCommand.Execute("Insert into Deposit(DepositDate, DepositTypeID, AccountID, PayeeID, Description, Amount, ReconStatus, ReconDate, ReceiptNo, ReceiptYear) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
            obj.DepositDate, obj.DepositTypeID, obj.AccountID, obj.PayeeID, clsCommand.Plain(obj.Description), obj.Amount, clsCommand.Plain(obj.ReconStatus), obj.ReconDate, obj.ReceiptNo, obj.ReceiptYear)
    End Sub

    ''' <summary>
    ''' The Edit Deposit screen's save: the receipt number, year and reconciliation stay as they are.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsDepositDetail)
        clsCommand.Execute("Update Deposit set DepositDate=?, DepositTypeID=?, AccountID=?, PayeeID=?, Description=?, Amount=? where DepositID=?", _
            obj.DepositDate, obj.DepositTypeID, obj.AccountID, obj.PayeeID, clsCommand.Plain(obj.Description), obj.Amount, obj.DepositID)
    End Sub

    Public Sub DepositRecon(ByVal obj As Modal.clsDepositDetail)
        clsCommand.Execute("Update Deposit set ReconDate=?, ReconStatus=? where DepositID=?", obj.ReconDate, clsCommand.Plain(obj.ReconStatus), obj.DepositID)
    End Sub

    ''' <summary>
    ''' The highest receipt number of a company in a year, 0 when it has none yet.
    ''' </summary>
    Public Function GetReceiptNoByCompYear(ByVal Year As Integer, ByVal CompID As Integer) As Integer
        Return clsCommand.GetInteger("Select Max(Deposit.ReceiptNo) from Deposit inner join Account on Deposit.AccountID=Account.AccountID where Deposit.ReceiptYear=? and Account.CompID=?", Year, CompID)
    End Function

    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select * from Deposit")
    End Function

    Public Function SelectDepositReceipt(ByVal DepositID As Integer) As DataTable
        Return clsCommand.GetTable(strReceipt & "where Deposit.DepositID=?", DepositID)
    End Function

    Public Function SelectDepositReceiptByDate(ByVal FromDate As Date, ByVal ToDate As Date, ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable(strReceipt & "where Deposit.DepositDate between ? and ? and Account.CompID=? order by Deposit.DepositDate", FromDate, ToDate, CompID)
    End Function

    ''' <summary>
    ''' The deposits of a company's accounts in a date range, as stored, for the Edit Deposit screen.
    ''' </summary>
    Public Function SelectByCompDate(ByVal FromDate As Date, ByVal ToDate As Date, ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select Deposit.* from Deposit inner join Account on Deposit.AccountID=Account.AccountID where Deposit.DepositDate between ? and ? and Account.CompID=? order by Deposit.DepositDate, Deposit.DepositID", FromDate, ToDate, CompID)
    End Function

    ''' <summary>
    ''' Condition is the caller's WHERE text (it may end in an ORDER BY).
    ''' </summary>
    Public Function SelectDepositbyCondition(ByVal Condition As String) As DataTable
        Return clsCommand.GetTable("Select * from Deposit where " & Condition)
    End Function

    ''' <summary>
    ''' The deposits of an account in a date range for reconciliation: DepositDate, Name, Amount,
    ''' ReconDate, ReconStatus, DepositID. OrderBy is the caller's " ORDER BY Deposit.x" text or "".
    ''' </summary>
    Public Function SelectForRecon(ByVal FromDate As Date, ByVal ToDate As Date, ByVal AccountID As Integer, ByVal OrderBy As String) As DataTable
        Return clsCommand.GetTable("Select Deposit.DepositDate, Customer_Payee.Name, Deposit.Amount, Deposit.ReconDate, Deposit.ReconStatus, Deposit.DepositID from Deposit left join Customer_Payee on Deposit.PayeeID=Customer_Payee.ID where Deposit.AccountID=? and Deposit.DepositDate between ? and ? " & OrderBy, AccountID, FromDate, ToDate)
    End Function
End Class
