''' <summary>
''' Login users (one row per user and company) and the tabs the main window reopens.
''' </summary>
Public Class clsUser
    ''' <summary>
    ''' The DL type is clsUsers, and each method forwards to it unchanged.
    ''' </summary>
    Dim objDL As New DL.clsUsers

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    ''' <summary>
    ''' Takes no company argument; SelectNameByCompID below filters by CompID.
    ''' </summary>
    Public Function SelectName() As DataTable
        Return objDL.SelectName()
    End Function

    Public Function SelectNameByCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectNameByCompID(CompID)
    End Function

    ''' <summary>
    ''' CompID comes first, then UserName; both are needed because a user has one row per company.
    ''' </summary>
    Public Function SelectUser(ByVal CompID As Integer, ByVal UserName As String) As DataTable
        Return objDL.SelectUser(CompID, UserName)
    End Function

    ''' <summary>
    ''' Insert and update take the same object; DL chooses which fields identify the row.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsUser)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsUser)
        objDL.DBUpdate(obj)
    End Sub

    ''' <summary>
    ''' Takes the whole user object, while clsUserRights.DBDelete takes only the user name.
    ''' </summary>
    Public Sub DBDelete(ByVal obj As Modal.clsUser)
        objDL.DBDelete(obj)
    End Sub

    ''' <summary>
    ''' Takes forty-eight tb flags, then CloseStatistic and CloseActiveBank, then UserName and
    ''' CompID. All fifty flags are Booleans and bind by position, so a swapped or missing argument
    ''' still compiles and saves the wrong tab. Adding a tab means inserting it at the same place in
    ''' this signature, in the call below and in DL.
    ''' </summary>
    Public Sub DBUpdateTab(ByVal tbAddPayee As Boolean, ByVal tbEditPayee As Boolean, ByVal tbAddCustomer As Boolean, ByVal tbEditCustomer As Boolean, _
            ByVal tbImportPayee As Boolean, ByVal tbImportCustomer As Boolean, ByVal tbAddDepositType As Boolean, _
            ByVal tbManageACCategories As Boolean, ByVal tbManageACCodes As Boolean, ByVal tbAddDepositDetails As Boolean, _
            ByVal tbImportDepositDetails As Boolean, ByVal tbDepositwithReceipt As Boolean, ByVal tbDepositReport As Boolean, _
            ByVal tbPostdatedChequeReport As Boolean, ByVal tbPayeeWiseReport As Boolean, ByVal tbBankWiseReport As Boolean, _
            ByVal tbAccountReport As Boolean, ByVal tbChequeBookReport As Boolean, ByVal tbVoucherSetup As Boolean, _
            ByVal tbBankReconciliation As Boolean, ByVal tbAddWithdrawalDetails As Boolean, ByVal tbBatchPrinting As Boolean, _
            ByVal tbEditVoucher As Boolean, ByVal tbEditDeposit As Boolean, ByVal tbChequeAlignment As Boolean, _
            ByVal tbAddUser As Boolean, ByVal tbEditUser As Boolean, ByVal tbBank As Boolean, ByVal tbEditCompany As Boolean, _
            ByVal tbDBBackup As Boolean, ByVal tbNewCompanyWizard As Boolean, ByVal tbAddWithdrawalType As Boolean, ByVal tbDepositReceiptNumber As Boolean, _
            ByVal tbAmountFormat As Boolean, ByVal tbChangeDBConnection As Boolean, ByVal tbItemList As Boolean, ByVal tbResetDatabase As Boolean, _
            ByVal tbChequePrinting As Boolean, ByVal tbChequePrintingVoucher As Boolean, ByVal tbBankWiseReportReconciled As Boolean, ByVal tbPrintLastCheque As Boolean, _
            ByVal tbManageCheque As Boolean, ByVal tbChqeueTemplate As Boolean, ByVal tbSetupPrinter As Boolean, ByVal tbWithdrawalVoucherReport As Boolean, _
            ByVal tbAdvancedSearch As Boolean, ByVal tbSalesTaxReport As Boolean, ByVal tbChangePassword As Boolean, _
            ByVal CloseStatistic As Boolean, ByVal CloseActiveBank As Boolean, ByVal UserName As String, ByVal CompID As Integer)
        ' Forwards the flags in exactly the declared order, so the two lists must stay aligned
        ' argument for argument.
        objDL.DBUpdateTab(tbAddPayee, tbEditPayee, tbAddCustomer, tbEditCustomer, tbImportPayee, tbImportCustomer, tbAddDepositType, tbManageACCategories, _
            tbManageACCodes, tbAddDepositDetails, tbImportDepositDetails, tbDepositwithReceipt, tbDepositReport, tbPostdatedChequeReport, tbPayeeWiseReport, tbBankWiseReport, _
            tbAccountReport, tbChequeBookReport, tbVoucherSetup, tbBankReconciliation, tbAddWithdrawalDetails, tbBatchPrinting, tbEditVoucher, tbEditDeposit, _
            tbChequeAlignment, tbAddUser, tbEditUser, tbBank, tbEditCompany, tbDBBackup, tbNewCompanyWizard, tbAddWithdrawalType, _
            tbDepositReceiptNumber, tbAmountFormat, tbChangeDBConnection, tbItemList, tbResetDatabase, tbChequePrinting, tbChequePrintingVoucher, tbBankWiseReportReconciled, _
            tbPrintLastCheque, tbManageCheque, tbChqeueTemplate, tbSetupPrinter, tbWithdrawalVoucherReport, tbAdvancedSearch, tbSalesTaxReport, tbChangePassword, _
            CloseStatistic, CloseActiveBank, UserName, CompID)
    End Sub
End Class
