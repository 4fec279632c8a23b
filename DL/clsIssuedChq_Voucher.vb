''' <summary>
''' Data access for IssuedChq_Voucher rows (one per issued cheque and/or payment voucher) and their
''' VoucherDetail lines, which carry the IssuedID of their voucher.
''' </summary>
Public Class clsIssuedChq_Voucher
    Const strInsert As String = "Insert into IssuedChq_Voucher(AccountID, PayeeID, ChequeNumber, IssuedDate, ChequeDate, Amount, Description, IssuedBy, CrossStatus, ChequeStatus, VoucherNo, WithdrawalTypeID, ReconDate, ReconStatus, TotalTax, Status, UpdatedBy, CompID, ReceiptNo, ReceiptYear, ChequeBookID) " & _
        "Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
    ' The rows with the payee's name and the account, for the callers' WHERE text (Name, BankAccount
    ' = BankCode-AccountNumber, Payee, CompID ... unqualified).
    Const strSearch As String = "Select * from (Select IssuedChq_Voucher.*, Customer_Payee.Name, Customer_Payee.Name as Payee, Customer_Payee.ID, Account.AccountNumber, Account.BankCode, Account.BankCode & '-' & Account.AccountNumber as BankAccount " & _
        "from (IssuedChq_Voucher left join Customer_Payee on IssuedChq_Voucher.PayeeID=Customer_Payee.ID) left join Account on IssuedChq_Voucher.AccountID=Account.AccountID) as T where "

    Private Function Num(ByVal x As Object) As Double
        If IsNumeric(x) Then Return CDbl(x)
        Return 0
    End Function

    Private Sub Insert(ByVal Cmd As clsCommand, ByVal obj As Modal.clsIssuedChq_Vou)
        Cmd.Run(strInsert, obj.AccountID, obj.PayeeID, obj.ChequeNumber, obj.IssuedDate, obj.ChequeDate, obj.Amount, clsCommand.Plain(obj.Description), clsCommand.Plain(obj.IssuedBy), obj.CrossStatus, clsCommand.Plain(obj.ChequeStatus), _
            obj.VoucherNo, obj.WithdrawalTypeID, obj.ReconDate, clsCommand.Plain(obj.ReconStatus), obj.TotalTax, clsCommand.Plain(obj.Status), clsCommand.Plain(obj.UpdatedBy), obj.CompID, obj.ReceiptNo, obj.ReceiptYear, obj.ChequeBookID)
    End Sub

    Private Sub InsertDetail(ByVal Cmd As clsCommand, ByVal IssuedID As Integer, ByVal detail As Modal.clsVoucherDetial)
        For Each x As DataRow In detail.VoucherDetail.Rows
            Cmd.Run("Insert into VoucherDetail(IssuedID, VoucherNo, Description, AcctCode, Amount, Tax1, Tax2, Tax3) Values(?, ?, ?, ?, ?, ?, ?, ?)", _
                IssuedID, CInt(Num(x("VoucherNo"))), x("Description") & "", CInt(Num(x("AcctCode"))), Num(x("Amount")), Num(x("Tax1")), Num(x("Tax2")), Num(x("Tax3")))
        Next
    End Sub

    ''' <summary>
    ''' Writes the cheque/voucher row and its detail lines in one transaction; returns the new
    ''' IssuedID.
    ''' </summary>
    Public Function DBInsert_Voucher(ByVal obj As Modal.clsIssuedChq_Vou, ByVal detail As Modal.clsVoucherDetial) As Integer
        Dim Cmd As New clsCommand
        Try
            Insert(Cmd, obj)
            Dim IssuedID As Integer = Cmd.Scalar("Select Max(IssuedID) from IssuedChq_Voucher")
            InsertDetail(Cmd, IssuedID, detail)
            Cmd.Commit()
            Return IssuedID
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsIssuedChq_Vou, ByVal detail As Modal.clsVoucherDetial)
        DBInsert_Voucher(obj, detail)
    End Sub

    ''' <summary>
    ''' A cheque with no voucher lines.
    ''' </summary>
    Public Sub DBInsertCheque(ByVal obj As Modal.clsIssuedChq_Vou)
        Dim Cmd As New clsCommand
        Try
            Insert(Cmd, obj)
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the voucher row and replaces its detail lines, in one transaction.
    ''' </summary>
    Public Sub DBVoucherUpdate(ByVal obj As Modal.clsIssuedChq_Vou, ByVal detail As Modal.clsVoucherDetial)
        Dim Cmd As New clsCommand
        Try
            Cmd.Run("Update IssuedChq_Voucher set AccountID=?, Amount=?, IssuedBy=?, PayeeID=?, IssuedDate=?, ChequeDate=?, WithdrawalTypeID=?, TotalTax=?, UpdatedBy=?, ChequeNumber=? where IssuedID=?", _
                obj.AccountID, obj.Amount, clsCommand.Plain(obj.IssuedBy), obj.PayeeID, obj.IssuedDate, obj.ChequeDate, obj.WithdrawalTypeID, obj.TotalTax, clsCommand.Plain(obj.UpdatedBy), obj.ChequeNumber, obj.IssuedID)
            Cmd.Run("Delete from VoucherDetail where IssuedID=?", obj.IssuedID)
            InsertDetail(Cmd, obj.IssuedID, detail)
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a cheque of the company and its voucher lines, in one transaction.
    ''' </summary>
    Public Sub DBChequeDelete(ByVal IssuedID As Integer, ByVal CompID As Integer, ByVal vouchers As Modal.clsVoucherDetial)
        Dim Cmd As New clsCommand
        Try
            If Cmd.Run("Delete from IssuedChq_Voucher where IssuedID=? and CompID=?", IssuedID, CompID) > 0 Then
                Cmd.Run("Delete from VoucherDetail where IssuedID=?", IssuedID)
            End If
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub

    Public Sub CancelVoucher(ByVal IssuedID As Integer)
        clsCommand.Execute("Update IssuedChq_Voucher set Status=? where IssuedID=?", "Cancelled", IssuedID)
    End Sub

    Public Sub UpdateChqStatus(ByVal IssuedID As Integer, ByVal ChequeStatus As String)
        clsCommand.Execute("Update IssuedChq_Voucher set ChequeStatus=? where IssuedID=?", ChequeStatus, IssuedID)
    End Sub

    Public Sub WithdrawalReconStatus(ByVal obj As Modal.clsIssuedChq_Vou)
        clsCommand.Execute("Update IssuedChq_Voucher set ReconDate=?, ReconStatus=? where IssuedID=?", obj.ReconDate, clsCommand.Plain(obj.ReconStatus), obj.IssuedID)
    End Sub

    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select * from IssuedChq_Voucher")
    End Function

    Public Function SelectbyCompID(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select * from IssuedChq_Voucher where CompID=?", CompID)
    End Function

    Public Function BI_SelectbyAcctID(ByVal AccountID As Integer, ByVal CheqBookID As Integer) As DataTable
        Return clsCommand.GetTable("Select * from IssuedChq_Voucher where AccountID=? and ChequeBookID=?", AccountID, CheqBookID)
    End Function

    Public Function GetReconDetail(ByVal ChequeNumber As Integer, ByVal ReconStatus As String, ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select * from IssuedChq_Voucher where ChequeNumber=? and ReconStatus=? and CompID=?", ChequeNumber, ReconStatus, CompID)
    End Function

    ''' <summary>
    ''' The highest voucher receipt number of a company in a year, 0 when it has none yet.
    ''' </summary>
    Public Function GetReceiptNoByCompYear(ByVal Year As Integer, ByVal CompID As Integer) As Integer
        Return clsCommand.GetInteger("Select Max(ReceiptNo) from IssuedChq_Voucher where ReceiptYear=? and CompID=?", Year, CompID)
    End Function

    Public Function SelectMaxIssuedID(ByVal AccountID As Integer) As Integer
        Return clsCommand.GetInteger("Select Max(IssuedID) from IssuedChq_Voucher where AccountID=?", AccountID)
    End Function

    ''' <summary>
    ''' The company's highest voucher number, 0 when it has none yet.
    ''' </summary>
    Public Function SelectMaxVoucherByComp(ByVal CompID As Integer) As Integer
        Return clsCommand.GetInteger("Select Max(VoucherNo) from IssuedChq_Voucher where CompID=?", CompID)
    End Function

    ''' <summary>
    ''' Where is the caller's condition, e.g. "Name='x' and BankAccount='B-1' and CompID=1 and
    ''' ChequeNumber between 1 and 9". CompID is part of that text.
    ''' </summary>
    Public Function SearchByCheque(ByVal Where As String, ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable(strSearch & Where)
    End Function

    Public Function SelectPaymentVoucherbyCondition(ByVal Where As String) As DataTable
        Return clsCommand.GetTable(strSearch & Where)
    End Function

    Public Function Rpt_PayeeWise(ByVal Where As String) As DataTable
        Return clsCommand.GetTable(strSearch & Where)
    End Function

    ''' <summary>
    ''' One row per voucher line with its account code and category, for the caller's condition
    ''' (IssuedDate, CompID, CatName ...).
    ''' </summary>
    Public Function Rpt_AccontCat(ByVal Where As String) As DataTable
        Return clsCommand.GetTable("Select * from (Select IssuedChq_Voucher.IssuedID, IssuedChq_Voucher.IssuedDate, IssuedChq_Voucher.ChequeNumber, IssuedChq_Voucher.VoucherNo, IssuedChq_Voucher.CompID, IssuedChq_Voucher.Status, Customer_Payee.Name, " & _
            "ACCategory.CatName, ACCode.AcctCode, VoucherDetail.Description, VoucherDetail.Amount, VoucherDetail.Tax1, VoucherDetail.Tax2, VoucherDetail.Tax3 " & _
            "from (((IssuedChq_Voucher inner join VoucherDetail on IssuedChq_Voucher.IssuedID=VoucherDetail.IssuedID) left join Customer_Payee on IssuedChq_Voucher.PayeeID=Customer_Payee.ID) " & _
            "left join ACCode on VoucherDetail.AcctCode=ACCode.CodeID) left join ACCategory on ACCode.CatID=ACCategory.CatID) as T where " & Where)
    End Function

    ''' <summary>
    ''' The payment-voucher print set, one row per voucher line; CompanyName is column 2.
    ''' </summary>
    Public Function SelectByID(ByVal IssuedID As Integer) As DataTable
        Return clsCommand.GetTable("Select IssuedChq_Voucher.IssuedID, IssuedChq_Voucher.IssuedDate, Company.CompanyName, Customer_Payee.Name, Customer_Payee.Address1, Customer_Payee.Address2, IssuedChq_Voucher.ChequeNumber, Account.BankCode, Account.AccountNumber, " & _
            "IssuedChq_Voucher.VoucherNo, VoucherDetail.Description, ACCategory.CatName, ACCode.AcctCode, VoucherDetail.Amount, IssuedChq_Voucher.IssuedBy, IssuedChq_Voucher.TotalTax, IssuedChq_Voucher.Status " & _
            "from (((((IssuedChq_Voucher left join Company on IssuedChq_Voucher.CompID=Company.CompID) left join Customer_Payee on IssuedChq_Voucher.PayeeID=Customer_Payee.ID) left join Account on IssuedChq_Voucher.AccountID=Account.AccountID) " & _
            "left join VoucherDetail on IssuedChq_Voucher.IssuedID=VoucherDetail.IssuedID) left join ACCode on VoucherDetail.AcctCode=ACCode.CodeID) left join ACCategory on ACCode.CatID=ACCategory.CatID where IssuedChq_Voucher.IssuedID=?", IssuedID)
    End Function

    ''' <summary>
    ''' Cheques and vouchers of an account with a cheque date in the range, for reconciliation:
    ''' ChequeNumber, VoucherNo, ChequeDate, Name, Amount, ReconDate, ReconStatus, IssuedID (read
    ''' by position).
    ''' </summary>
    Public Function SelectForRecon(ByVal FromDate As Date, ByVal ToDate As Date, ByVal AccountID As Integer) As DataTable
        Return SelectForReconBySQL(FromDate, ToDate, AccountID, "")
    End Function

    ''' <summary>
    ''' As SelectForRecon, with the caller's extra condition (it may end in an ORDER BY).
    ''' </summary>
    Public Function SelectForReconBySQL(ByVal FromDate As Date, ByVal ToDate As Date, ByVal AccountID As Integer, ByVal Extra As String) As DataTable
        If Extra.Trim.Length > 0 And Not Extra.Trim.ToUpper.StartsWith("ORDER BY") Then Extra = " and " & Extra
        Return clsCommand.GetTable("Select * from (Select IssuedChq_Voucher.ChequeNumber, IssuedChq_Voucher.VoucherNo, IssuedChq_Voucher.ChequeDate, Customer_Payee.Name, IssuedChq_Voucher.Amount, IssuedChq_Voucher.ReconDate, IssuedChq_Voucher.ReconStatus, IssuedChq_Voucher.IssuedID, " & _
            "IssuedChq_Voucher.IssuedDate, IssuedChq_Voucher.ChequeStatus, IssuedChq_Voucher.Status, IssuedChq_Voucher.AccountID from IssuedChq_Voucher left join Customer_Payee on IssuedChq_Voucher.PayeeID=Customer_Payee.ID) as T " & _
            "where AccountID=? and ChequeDate between ? and ?" & Extra, AccountID, FromDate, ToDate)
    End Function

    ''' <summary>
    ''' The voucher lines with the category of their account code (CatID is Null when the code is
    ''' gone).
    ''' </summary>
    Public Function VoucherEdit_Detail(ByVal IssuedID As Integer) As DataTable
        Return clsCommand.GetTable("Select VoucherDetail.Description, ACCode.CatID, VoucherDetail.AcctCode, VoucherDetail.Amount, VoucherDetail.Tax1, VoucherDetail.Tax2, VoucherDetail.Tax3 from VoucherDetail left join ACCode on VoucherDetail.AcctCode=ACCode.CodeID where VoucherDetail.IssuedID=?", IssuedID)
    End Function

    Public Function Voucher_Detail_Modal(ByVal IssuedID As Integer) As Modal.clsVoucherDetial
        Dim obj As New Modal.clsVoucherDetial
        obj.VoucherDetail = clsCommand.GetTable("Select VoucherNo, Description, AcctCode, Amount, Tax1, Tax2, Tax3 from VoucherDetail where IssuedID=?", IssuedID)
        Return obj
    End Function
End Class
