''' <summary>
''' Data access for Users rows: one per user and company, holding the login, the user's type and
''' the tabs and panels the main window reopens (tb... flags, CloseStatistic, CloseActiveBank).
''' </summary>
Public Class clsUsers
    ''' <summary>
    ''' Returns only the account columns, not the tab flags, and covers every company. A user with
    ''' rows in two companies comes back as two rows.
    ''' </summary>
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select UserID, UserName, Password, CompID, Active, UserType, AllowSignature from Users")
    End Function

    ''' <summary>
    ''' DISTINCT folds a user's per-company rows into one name. For example, rows for companies 1
    ''' and 2 give a single name.
    ''' </summary>
    Public Function SelectName() As DataTable
        Return clsCommand.GetTable("Select distinct UserName from Users")
    End Function

    ''' <summary>
    ''' Filters on CompID alone. Active is not tested, so inactive users are listed as well.
    ''' </summary>
    Public Function SelectNameByCompID(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select UserName from Users where CompID=?", CompID)
    End Function

    ''' <summary>
    ''' SELECT * also brings back the tb columns, CloseStatistic and CloseActiveBank, so this is the
    ''' read that matches what DBUpdateTab writes. If no row has this CompID and UserName pair, the
    ''' table comes back empty.
    ''' </summary>
    Public Function SelectUser(ByVal CompID As Integer, ByVal UserName As String) As DataTable
        Return clsCommand.GetTable("Select * from Users where CompID=? and UserName=?", CompID, UserName)
    End Function

    ''' <summary>
    ''' The values fill the ? marks by position, so they must stay in the column-list order:
    ''' UserName, Password, CompID, UserType, Active, AllowSignature. UserID and the tb columns are
    ''' not given, so they take whatever the table defines for them. Password is bracketed so it is
    ''' read as a column name.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsUser)
        clsCommand.Execute("Insert into Users(UserName, [Password], CompID, UserType, Active, AllowSignature) Values(?, ?, ?, ?, ?, ?)", _
            clsCommand.Plain(obj.UserName), clsCommand.Plain(obj.Password), obj.CompID, clsCommand.Plain(obj.UserType), obj.Active, clsCommand.Plain(obj.AllowSignature))
    End Sub

    ''' <summary>
    ''' UserName and CompID appear only in the WHERE clause, so a user's name cannot be changed
    ''' here. If no row matches the pair, nothing is written and, unlike clsVoucherSetup.DBUpdate,
    ''' no row is inserted.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsUser)
        clsCommand.Execute("Update Users set [Password]=?, UserType=?, Active=?, AllowSignature=? where UserName=? and CompID=?", _
            clsCommand.Plain(obj.Password), clsCommand.Plain(obj.UserType), obj.Active, clsCommand.Plain(obj.AllowSignature), clsCommand.Plain(obj.UserName), obj.CompID)
    End Sub

    ''' <summary>
    ''' Deletes the user's rows of every company.
    ''' </summary>
    Public Sub DBDelete(ByVal obj As Modal.clsUser)
        ' The WHERE clause tests only UserName. The object's CompID and other members are never
        ' read.
        clsCommand.Execute("Delete from Users where UserName=?", clsCommand.Plain(obj.UserName))
    End Sub

    ''' <summary>
    ''' Saves which tabs and panels were open, in the order the main window passes them.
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
        ' There are 52 ? marks, filled strictly by position: 50 column values, then UserName and
        ' CompID for the WHERE clause. A column added to the SET list needs its argument at the
        ' same place in the list. Otherwise every later value shifts by one: a new marker placed
        ' after tbAddPayee would take tbEditPayee's value, and so on down to CompID. Column and
        ' parameter names, tbChqeueTemplate included, must match the table exactly. If no row has
        ' this UserName and CompID, nothing is saved.
        clsCommand.Execute("Update Users set tbAddPayee=?, tbEditPayee=?, tbAddCustomer=?, tbEditCustomer=?, tbImportPayee=?, tbImportCustomer=?, tbAddDepositType=?, " & _
            "tbManageACCategories=?, tbManageACCodes=?, tbAddDepositDetails=?, tbImportDepositDetails=?, tbDepositwithReceipt=?, tbDepositReport=?, " & _
            "tbPostdatedChequeReport=?, tbPayeeWiseReport=?, tbBankWiseReport=?, tbAccountReport=?, tbChequeBookReport=?, tbVoucherSetup=?, " & _
            "tbBankReconciliation=?, tbAddWithdrawalDetails=?, tbBatchPrinting=?, tbEditVoucher=?, tbEditDeposit=?, tbChequeAlignment=?, " & _
            "tbAddUser=?, tbEditUser=?, tbBank=?, tbEditCompany=?, tbDBBackup=?, tbNewCompanyWizard=?, tbAddWithdrawalType=?, tbDepositReceiptNumber=?, " & _
            "tbAmountFormat=?, tbChangeDBConnection=?, tbItemList=?, tbResetDatabase=?, tbChequePrinting=?, tbChequePrintingVoucher=?, tbBankWiseReportReconciled=?, tbPrintLastCheque=?, " & _
            "tbManageCheque=?, tbChqeueTemplate=?, tbSetupPrinter=?, tbWithdrawalVoucherReport=?, tbAdvancedSearch=?, tbSalesTaxReport=?, tbChangePassword=?, " & _
            "CloseStatistic=?, CloseActiveBank=? where UserName=? and CompID=?", _
            tbAddPayee, tbEditPayee, tbAddCustomer, tbEditCustomer, tbImportPayee, tbImportCustomer, tbAddDepositType, _
            tbManageACCategories, tbManageACCodes, tbAddDepositDetails, tbImportDepositDetails, tbDepositwithReceipt, tbDepositReport, _
            tbPostdatedChequeReport, tbPayeeWiseReport, tbBankWiseReport, tbAccountReport, tbChequeBookReport, tbVoucherSetup, _
            tbBankReconciliation, tbAddWithdrawalDetails, tbBatchPrinting, tbEditVoucher, tbEditDeposit, tbChequeAlignment, _
            tbAddUser, tbEditUser, tbBank, tbEditCompany, tbDBBackup, tbNewCompanyWizard, tbAddWithdrawalType, tbDepositReceiptNumber, _
            tbAmountFormat, tbChangeDBConnection, tbItemList, tbResetDatabase, tbChequePrinting, tbChequePrintingVoucher, tbBankWiseReportReconciled, tbPrintLastCheque, _
            tbManageCheque, tbChqeueTemplate, tbSetupPrinter, tbWithdrawalVoucherReport, tbAdvancedSearch, tbSalesTaxReport, tbChangePassword, _
            CloseStatistic, CloseActiveBank, UserName, CompID)
    End Sub
End Class
