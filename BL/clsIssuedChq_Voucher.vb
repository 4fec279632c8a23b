''' <summary>
''' Issued cheques and payment vouchers with their voucher lines.
''' </summary>
Public Class clsIssuedChq_Voucher
    ''' <summary>
    ''' Every method forwards to this DL object with its arguments unchanged and in the same order,
    ''' so any query or validation is done there.
    ''' </summary>
    Dim objDL As New DL.clsIssuedChq_Voucher

    ''' <summary>
    ''' Needs both AccountID and CheqBookID; DL decides what comes back for that pair.
    ''' </summary>
    Public Function BI_SelectbyAcctID(ByVal AccountID As Integer, ByVal CheqBookID As Integer) As DataTable
        Return objDL.BI_SelectbyAcctID(AccountID, CheqBookID)
    End Function

    Public Sub CancelVoucher(ByVal IssuedID As Integer)
        objDL.CancelVoucher(IssuedID)
    End Sub

    ''' <summary>
    ''' The voucher lines come as a Modal.clsVoucherDetial, the type Voucher_Detail_Modal returns,
    ''' so that result can be passed back in.
    ''' </summary>
    Public Sub DBChequeDelete(ByVal IssuedID As Integer, ByVal CompID As Integer, ByVal vouchers As Modal.clsVoucherDetial)
        objDL.DBChequeDelete(IssuedID, CompID, vouchers)
    End Sub

    ''' <summary>
    ''' Returns nothing; DBInsert_Voucher takes the same arguments but returns DL's Integer.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsIssuedChq_Vou, ByVal detail As Modal.clsVoucherDetial)
        objDL.DBInsert(obj, detail)
    End Sub

    ''' <summary>
    ''' Takes only the header object, with no voucher lines.
    ''' </summary>
    Public Sub DBInsertCheque(ByVal obj As Modal.clsIssuedChq_Vou)
        objDL.DBInsertCheque(obj)
    End Sub

    Public Function DBInsert_Voucher(ByVal obj As Modal.clsIssuedChq_Vou, ByVal detail As Modal.clsVoucherDetial) As Integer
        Return objDL.DBInsert_Voucher(obj, detail)
    End Function

    Public Sub DBVoucherUpdate(ByVal obj As Modal.clsIssuedChq_Vou, ByVal detail As Modal.clsVoucherDetial)
        objDL.DBVoucherUpdate(obj, detail)
    End Sub

    ''' <summary>
    ''' Same name and argument order as in clsDepositDetail, but it reads through this class's own
    ''' DL object.
    ''' </summary>
    Public Function GetReceiptNoByCompYear(ByVal Year As Integer, ByVal CompID As Integer) As Integer
        Return objDL.GetReceiptNoByCompYear(Year, CompID)
    End Function

    ''' <summary>
    ''' ChequeNumber is an Integer and ReconStatus a string; both go to DL with CompID unchanged.
    ''' </summary>
    Public Function GetReconDetail(ByVal ChequeNumber As Integer, ByVal ReconStatus As String, ByVal CompID As Integer) As DataTable
        Return objDL.GetReconDetail(ChequeNumber, ReconStatus, CompID)
    End Function

    ''' <summary>
    ''' The Rpt_ functions and SearchByCheque take a caller-built Where string and pass it on as is.
    ''' </summary>
    Public Function Rpt_AccontCat(ByVal Where As String) As DataTable
        Return objDL.Rpt_AccontCat(Where)
    End Function

    Public Function Rpt_PayeeWise(ByVal Where As String) As DataTable
        Return objDL.Rpt_PayeeWise(Where)
    End Function

    Public Function SearchByCheque(ByVal Where As String, ByVal CompID As Integer) As DataTable
        Return objDL.SearchByCheque(Where, CompID)
    End Function

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Function SelectByID(ByVal IssuedID As Integer) As DataTable
        Return objDL.SelectByID(IssuedID)
    End Function

    Public Function SelectForRecon(ByVal FromDate As Date, ByVal ToDate As Date, ByVal AccountID As Integer) As DataTable
        Return objDL.SelectForRecon(FromDate, ToDate, AccountID)
    End Function

    ''' <summary>
    ''' Like SelectForRecon, plus an Extra string handed to DL unchanged.
    ''' </summary>
    Public Function SelectForReconBySQL(ByVal FromDate As Date, ByVal ToDate As Date, ByVal AccountID As Integer, ByVal Extra As String) As DataTable
        Return objDL.SelectForReconBySQL(FromDate, ToDate, AccountID, Extra)
    End Function

    ''' <summary>
    ''' Keyed by AccountID, while SelectMaxVoucherByComp below is keyed by CompID.
    ''' </summary>
    Public Function SelectMaxIssuedID(ByVal AccountID As Integer) As Integer
        Return objDL.SelectMaxIssuedID(AccountID)
    End Function

    Public Function SelectMaxVoucherByComp(ByVal CompID As Integer) As Integer
        Return objDL.SelectMaxVoucherByComp(CompID)
    End Function

    Public Function SelectPaymentVoucherbyCondition(ByVal Where As String) As DataTable
        Return objDL.SelectPaymentVoucherbyCondition(Where)
    End Function

    Public Function SelectbyCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectbyCompID(CompID)
    End Function

    ''' <summary>
    ''' ChequeStatus is a free string, and no value is checked here.
    ''' </summary>
    Public Sub UpdateChqStatus(ByVal IssuedID As Integer, ByVal ChequeStatus As String)
        objDL.UpdateChqStatus(IssuedID, ChequeStatus)
    End Sub

    Public Function VoucherEdit_Detail(ByVal IssuedID As Integer) As DataTable
        Return objDL.VoucherEdit_Detail(IssuedID)
    End Function

    ''' <summary>
    ''' Returns a typed voucher-line object rather than the DataTable VoucherEdit_Detail gives for
    ''' the same IssuedID.
    ''' </summary>
    Public Function Voucher_Detail_Modal(ByVal IssuedID As Integer) As Modal.clsVoucherDetial
        Return objDL.Voucher_Detail_Modal(IssuedID)
    End Function

    ''' <summary>
    ''' Takes the whole issued-cheque object; DL decides which of its fields are written.
    ''' </summary>
    Public Sub WithdrawalReconStatus(ByVal obj As Modal.clsIssuedChq_Vou)
        objDL.WithdrawalReconStatus(obj)
    End Sub
End Class
