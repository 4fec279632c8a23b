''' <summary>
''' Holds one user's identity strings, the company and user IDs, the Active flag and a long set of
''' independent Boolean permission flags. Each is a stored field behind a read/write property, and
''' no rule links them. Because Booleans start False, a newly created instance grants nothing until
''' each flag is set explicitly, so code filling it from storage must assign every flag it relies
''' on. UserName, Password, UserType and AllowSignature return their text with each apostrophe
''' doubled while the setters keep the raw text, and Nothing or empty text comes back unchanged.
''' </summary>
Public Class clsUser
	Private mUserName As String
	Private mCompID As Integer
	Private mPassword As String
	Private mUserType As String
	Private mActive As Boolean
	''' <summary>
	''' AllowSignature is held as a String rather than a Boolean like the other flags, so its getter
	''' doubles apostrophes and callers compare text instead of True/False.
	''' </summary>
	Private mAllowSignature As String
	''' <summary>
	''' UserID is a separate Integer from CompID, and the class never checks that either is
	''' non-zero.
	''' </summary>
	Private mUserID As Integer
	Private mAddCustomer As Boolean
	Private mEditCustomer As Boolean
	Private mImportCustomer As Boolean
	Private mAddPayee As Boolean
	Private mEditPayee As Boolean
	Private mImportPayee As Boolean
	Private mAddUser As Boolean
	Private mEditUser As Boolean
	Private mAddDeptType As Boolean
	Private mAddDeptDetail As Boolean
	Private mImportDeptDetail As Boolean
	Private mAddWithdwlType As Boolean
	Private mAddWithdwlDetail As Boolean
	Private mRecon As Boolean
	Private mRpt_Recon As Boolean
	Private mRpt_BankWise As Boolean
	Private mRpt_BankStatement As Boolean
	Private mRpt_Cheque As Boolean
	Private mRpt_Deposit As Boolean
	Private mRpt_Voucher As Boolean
	Private mRpt_PostdatedChq As Boolean
	Private mRpt_PayeeWise As Boolean
	''' <summary>
	''' mRpt_SalesTax and mSale_Tax_Report are two separate fields, behind SalesTaxReport and
	''' Sale_Tax_Report; setting one leaves the other unchanged.
	''' </summary>
	Private mRpt_SalesTax As Boolean
	Private mPrintLastChq As Boolean
	Private mBatchPrinting As Boolean
	Private mManageACCat As Boolean
	Private mManageACCode As Boolean
	Private mEditVoucher As Boolean
	Private mAlignment As Boolean
	Private mCompany As Boolean
	Private mBankSetup As Boolean
	Private mBankBalan As Boolean
	Private mCancelChq As Boolean
	Private mCancelVou As Boolean
	Private mEditDeposit As Boolean
	Private mBackupDB As Boolean
	Private mDefaultPrinter As Boolean
	Private mVoucher As Boolean
	Private mDepositReceipt As Boolean
	Private mDepositPrintRange As Boolean
	''' <summary>
	''' The Config_ flags and Add_Amount_Format are plain Booleans; nothing here ties
	''' Add_Amount_Format to Config_Amount_Format.
	''' </summary>
	Private mConfig_Deposit_Receipt As Boolean
	Private mConfig_Voucher_Receipt As Boolean
	Private mConfig_Amount_Format As Boolean
	Private mAdd_Amount_Format As Boolean
	Private mAccount_Report As Boolean
	Private mCheque_Book_Report As Boolean
	Private mDelete_Cheque As Boolean
	Private mDelete_Payee As Boolean
	Private mDelete_Customer As Boolean
	Private mDelete_ACCategory As Boolean
	Private mDelete_ACCode As Boolean
	Private mBackupPrompt As Boolean
	Private mSale_Tax_Report As Boolean
	Private mAdvanced_Search As Boolean
	Private mAllow_Changed_Company As Boolean
	Private mSave_User_Form As Boolean
	Private mWithdrawal_Report As Boolean
	Private mVoucher_Items As Boolean
	Private mChange_DB_Connection As Boolean
	Private mReset_Database As Boolean
    Private mSetup_Printer As Boolean
    Private mCheque_SavePrint As Boolean

    Public Property UserName() As String
        Get
            ' VB's = treats Nothing and "" as equal, so either is returned as stored. Any other
            ' name has each ' doubled, e.g. it's me comes back as it''s me.
            If mUserName = Nothing Then
                Return mUserName
            Else
                Return mUserName.Replace("'", "''")
            End If
        End Get
        Set(ByVal Value As String)
            mUserName = Value
        End Set
    End Property

    ''' <summary>
    ''' CompID is an Integer that reads 0 until set; the Company flag is a separate Boolean and
    ''' holds no ID.
    ''' </summary>
    Public Property CompID() As Integer
        Get
            Return mCompID
        End Get
        Set(ByVal Value As Integer)
            mCompID = Value
        End Set
    End Property

    Public Property Password() As String
        Get
            ' Same rule as UserName: the stored password keeps its raw characters and only the
            ' returned value has apostrophes doubled. A comparison against raw input therefore
            ' differs whenever the password contains ' unless the input is doubled too.
            If mPassword = Nothing Then
                Return mPassword
            Else
                Return mPassword.Replace("'", "''")
            End If
        End Get
        Set(ByVal Value As String)
            mPassword = Value
        End Set
    End Property

    Public Property UserType() As String
        Get
            If mUserType = Nothing Then
                Return mUserType
            Else
                Return mUserType.Replace("'", "''")
            End If
        End Get
        Set(ByVal Value As String)
            mUserType = Value
        End Set
    End Property

    Public Property AllowSignature() As String
        Get
            If mAllowSignature = Nothing Then
                Return mAllowSignature
            Else
                Return mAllowSignature.Replace("'", "''")
            End If
        End Get
        Set(ByVal Value As String)
            mAllowSignature = Value
        End Set
    End Property

    Public Property Active() As Boolean
        Get
            ' Active is stored as given, and a new instance reads False here until it is assigned.
            Return mActive
        End Get
        Set(ByVal Value As Boolean)
            mActive = Value
        End Set
    End Property

    ''' <summary>
    ''' Config_Deposit_Receipt through Account_Report are declared in a different order from their
    ''' fields but behave the same way: each getter returns its own backing field and each setter
    ''' overwrites it.
    ''' </summary>
    Public Property Config_Deposit_Receipt() As Boolean
        Get
            Return mConfig_Deposit_Receipt
        End Get
        Set(ByVal Value As Boolean)
            mConfig_Deposit_Receipt = Value
        End Set
    End Property

    Public Property Config_Voucher_Receipt() As Boolean
        Get
            Return mConfig_Voucher_Receipt
        End Get
        Set(ByVal Value As Boolean)
            mConfig_Voucher_Receipt = Value
        End Set
    End Property

    Public Property Config_Amount_Format() As Boolean
        Get
            Return mConfig_Amount_Format
        End Get
        Set(ByVal Value As Boolean)
            mConfig_Amount_Format = Value
        End Set
    End Property

    Public Property Add_Amount_Format() As Boolean
        Get
            Return mAdd_Amount_Format
        End Get
        Set(ByVal Value As Boolean)
            mAdd_Amount_Format = Value
        End Set
    End Property

    Public Property Cheque_Book_Report() As Boolean
        Get
            Return mCheque_Book_Report
        End Get
        Set(ByVal Value As Boolean)
            mCheque_Book_Report = Value
        End Set
    End Property

    Public Property Account_Report() As Boolean
        Get
            Return mAccount_Report
        End Get
        Set(ByVal Value As Boolean)
            mAccount_Report = Value
        End Set
    End Property

    ''' <summary>
    ''' Voucher reads mVoucher, which is separate from EditVoucher, CancelVou, Rpt_Voucher and
    ''' Voucher_Items, so each must be granted on its own.
    ''' </summary>
    Public Property Voucher() As Boolean
        Get
            Return mVoucher
        End Get
        Set(ByVal Value As Boolean)
            mVoucher = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes mRpt_SalesTax under the name SalesTaxReport rather than Rpt_SalesTax, which makes it
    ''' easy to confuse with Sale_Tax_Report.
    ''' </summary>
    Public Property SalesTaxReport() As Boolean
        Get
            Return mRpt_SalesTax
        End Get
        Set(ByVal Value As Boolean)
            mRpt_SalesTax = Value
        End Set
    End Property

    Public Property UserID() As Integer
        Get
            Return mUserID
        End Get
        Set(ByVal Value As Integer)
            mUserID = Value
        End Set
    End Property

    ''' <summary>
    ''' The Add, Edit and Import flags for customers and payees are separate fields; granting Add
    ''' does not grant Edit or Import.
    ''' </summary>
    Public Property AddCustomer() As Boolean
        Get
            Return mAddCustomer
        End Get
        Set(ByVal Value As Boolean)
            mAddCustomer = Value
        End Set
    End Property

    Public Property EditCustomer() As Boolean
        Get
            Return mEditCustomer
        End Get
        Set(ByVal Value As Boolean)
            mEditCustomer = Value
        End Set
    End Property

    Public Property ImportCustomer() As Boolean
        Get
            Return mImportCustomer
        End Get
        Set(ByVal Value As Boolean)
            mImportCustomer = Value
        End Set
    End Property

    Public Property AddPayee() As Boolean
        Get
            Return mAddPayee
        End Get
        Set(ByVal Value As Boolean)
            mAddPayee = Value
        End Set
    End Property

    Public Property EditPayee() As Boolean
        Get
            Return mEditPayee
        End Get
        Set(ByVal Value As Boolean)
            mEditPayee = Value
        End Set
    End Property

    Public Property ImportPayee() As Boolean
        Get
            Return mImportPayee
        End Get
        Set(ByVal Value As Boolean)
            mImportPayee = Value
        End Set
    End Property

    ''' <summary>
    ''' AddUser and EditUser are independent, so a user can hold one without the other.
    ''' </summary>
    Public Property AddUser() As Boolean
        Get
            Return mAddUser
        End Get
        Set(ByVal Value As Boolean)
            mAddUser = Value
        End Set
    End Property

    Public Property EditUser() As Boolean
        Get
            Return mEditUser
        End Get
        Set(ByVal Value As Boolean)
            mEditUser = Value
        End Set
    End Property

    ''' <summary>
    ''' AddDeptType, AddDeptDetail and ImportDeptDetail, and the AddWithdwl pair below, are likewise
    ''' unrelated stored flags.
    ''' </summary>
    Public Property AddDeptType() As Boolean
        Get
            Return mAddDeptType
        End Get
        Set(ByVal Value As Boolean)
            mAddDeptType = Value
        End Set
    End Property

    Public Property AddDeptDetail() As Boolean
        Get
            Return mAddDeptDetail
        End Get
        Set(ByVal Value As Boolean)
            mAddDeptDetail = Value
        End Set
    End Property

    Public Property ImportDeptDetail() As Boolean
        Get
            Return mImportDeptDetail
        End Get
        Set(ByVal Value As Boolean)
            mImportDeptDetail = Value
        End Set
    End Property

    Public Property AddWithdwlType() As Boolean
        Get
            Return mAddWithdwlType
        End Get
        Set(ByVal Value As Boolean)
            mAddWithdwlType = Value
        End Set
    End Property

    Public Property AddWithdwlDetail() As Boolean
        Get
            Return mAddWithdwlDetail
        End Get
        Set(ByVal Value As Boolean)
            mAddWithdwlDetail = Value
        End Set
    End Property

    ''' <summary>
    ''' Recon and Rpt_Recon are distinct fields; setting one leaves the other False until it is
    ''' assigned.
    ''' </summary>
    Public Property Recon() As Boolean
        Get
            Return mRecon
        End Get
        Set(ByVal Value As Boolean)
            mRecon = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Rpt_ property reads and writes the mRpt_ field with the same suffix; the sales tax flag
    ''' is the exception and is exposed as SalesTaxReport.
    ''' </summary>
    Public Property Rpt_Recon() As Boolean
        Get
            Return mRpt_Recon
        End Get
        Set(ByVal Value As Boolean)
            mRpt_Recon = Value
        End Set
    End Property

    Public Property Rpt_BankWise() As Boolean
        Get
            Return mRpt_BankWise
        End Get
        Set(ByVal Value As Boolean)
            mRpt_BankWise = Value
        End Set
    End Property

    Public Property Rpt_BankStatement() As Boolean
        Get
            Return mRpt_BankStatement
        End Get
        Set(ByVal Value As Boolean)
            mRpt_BankStatement = Value
        End Set
    End Property

    Public Property Rpt_Cheque() As Boolean
        Get
            Return mRpt_Cheque
        End Get
        Set(ByVal Value As Boolean)
            mRpt_Cheque = Value
        End Set
    End Property

    Public Property Rpt_Deposit() As Boolean
        Get
            Return mRpt_Deposit
        End Get
        Set(ByVal Value As Boolean)
            mRpt_Deposit = Value
        End Set
    End Property

    Public Property Rpt_Voucher() As Boolean
        Get
            Return mRpt_Voucher
        End Get
        Set(ByVal Value As Boolean)
            mRpt_Voucher = Value
        End Set
    End Property

    Public Property Rpt_PostdatedChq() As Boolean
        Get
            Return mRpt_PostdatedChq
        End Get
        Set(ByVal Value As Boolean)
            mRpt_PostdatedChq = Value
        End Set
    End Property

    Public Property Rpt_PayeeWise() As Boolean
        Get
            Return mRpt_PayeeWise
        End Get
        Set(ByVal Value As Boolean)
            mRpt_PayeeWise = Value
        End Set
    End Property

    ''' <summary>
    ''' PrintLastChq, BatchPrinting and the Manage pairs store whatever the caller assigns; no
    ''' property here reads another field.
    ''' </summary>
    Public Property PrintLastChq() As Boolean
        Get
            Return mPrintLastChq
        End Get
        Set(ByVal Value As Boolean)
            mPrintLastChq = Value
        End Set
    End Property

    Public Property BatchPrinting() As Boolean
        Get
            Return mBatchPrinting
        End Get
        Set(ByVal Value As Boolean)
            mBatchPrinting = Value
        End Set
    End Property

    Public Property ManageACCat() As Boolean
        Get
            Return mManageACCat
        End Get
        Set(ByVal Value As Boolean)
            mManageACCat = Value
        End Set
    End Property

    Public Property ManageACCode() As Boolean
        Get
            Return mManageACCode
        End Get
        Set(ByVal Value As Boolean)
            mManageACCode = Value
        End Set
    End Property

    Public Property EditVoucher() As Boolean
        Get
            Return mEditVoucher
        End Get
        Set(ByVal Value As Boolean)
            mEditVoucher = Value
        End Set
    End Property

    Public Property Alignment() As Boolean
        Get
            Return mAlignment
        End Get
        Set(ByVal Value As Boolean)
            mAlignment = Value
        End Set
    End Property

    Public Property Company() As Boolean
        Get
            Return mCompany
        End Get
        Set(ByVal Value As Boolean)
            mCompany = Value
        End Set
    End Property

    Public Property BankSetup() As Boolean
        Get
            Return mBankSetup
        End Get
        Set(ByVal Value As Boolean)
            mBankSetup = Value
        End Set
    End Property

    Public Property BankBalan() As Boolean
        Get
            Return mBankBalan
        End Get
        Set(ByVal Value As Boolean)
            mBankBalan = Value
        End Set
    End Property

    ''' <summary>
    ''' CancelChq and CancelVou are separate from Delete_Cheque, so each must be granted on its own.
    ''' </summary>
    Public Property CancelChq() As Boolean
        Get
            Return mCancelChq
        End Get
        Set(ByVal Value As Boolean)
            mCancelChq = Value
        End Set
    End Property

    Public Property CancelVou() As Boolean
        Get
            Return mCancelVou
        End Get
        Set(ByVal Value As Boolean)
            mCancelVou = Value
        End Set
    End Property

    Public Property EditDeposit() As Boolean
        Get
            Return mEditDeposit
        End Get
        Set(ByVal Value As Boolean)
            mEditDeposit = Value
        End Set
    End Property

    ''' <summary>
    ''' BackupDB and BackupPrompt are two independent flags, and neither setter changes the other.
    ''' </summary>
    Public Property BackupDB() As Boolean
        Get
            Return mBackupDB
        End Get
        Set(ByVal Value As Boolean)
            mBackupDB = Value
        End Set
    End Property

    ''' <summary>
    ''' DefaultPrinter is a Boolean flag here, not a printer name; it holds only True or False.
    ''' </summary>
    Public Property DefaultPrinter() As Boolean
        Get
            Return mDefaultPrinter
        End Get
        Set(ByVal Value As Boolean)
            mDefaultPrinter = Value
        End Set
    End Property

    Public Property DepositReceipt() As Boolean
        Get
            Return mDepositReceipt
        End Get
        Set(ByVal Value As Boolean)
            mDepositReceipt = Value
        End Set
    End Property

    Public Property DepositPrintRange() As Boolean
        Get
            Return mDepositPrintRange
        End Get
        Set(ByVal Value As Boolean)
            mDepositPrintRange = Value
        End Set
    End Property

    ''' <summary>
    ''' The Delete_ flags are checked nowhere in this class; each one simply holds the value last
    ''' assigned.
    ''' </summary>
    Public Property Delete_Cheque() As Boolean
        Get
            Return mDelete_Cheque
        End Get
        Set(ByVal Value As Boolean)
            mDelete_Cheque = Value
        End Set
    End Property

    Public Property Delete_Payee() As Boolean
        Get
            Return mDelete_Payee
        End Get
        Set(ByVal Value As Boolean)
            mDelete_Payee = Value
        End Set
    End Property

    Public Property Delete_Customer() As Boolean
        Get
            Return mDelete_Customer
        End Get
        Set(ByVal Value As Boolean)
            mDelete_Customer = Value
        End Set
    End Property

    Public Property Delete_ACCategory() As Boolean
        Get
            Return mDelete_ACCategory
        End Get
        Set(ByVal Value As Boolean)
            mDelete_ACCategory = Value
        End Set
    End Property

    Public Property Delete_ACCode() As Boolean
        Get
            Return mDelete_ACCode
        End Get
        Set(ByVal Value As Boolean)
            mDelete_ACCode = Value
        End Set
    End Property

    Public Property BackupPrompt() As Boolean
        Get
            Return mBackupPrompt
        End Get
        Set(ByVal Value As Boolean)
            mBackupPrompt = Value
        End Set
    End Property

    ''' <summary>
    ''' Sale_Tax_Report reads mSale_Tax_Report, not the mRpt_SalesTax field behind SalesTaxReport,
    ''' so the two values can disagree.
    ''' </summary>
    Public Property Sale_Tax_Report() As Boolean
        Get
            Return mSale_Tax_Report
        End Get
        Set(ByVal Value As Boolean)
            mSale_Tax_Report = Value
        End Set
    End Property

    Public Property Advanced_Search() As Boolean
        Get
            Return mAdvanced_Search
        End Get
        Set(ByVal Value As Boolean)
            mAdvanced_Search = Value
        End Set
    End Property

    ' User Rights,  Allow to Change Company
    Public Property Allow_Changed_Company() As Boolean
        Get
            Return mAllow_Changed_Company
        End Get
        Set(ByVal Value As Boolean)
            mAllow_Changed_Company = Value
        End Set
    End Property

    Public Property Save_User_Form() As Boolean
        Get
            Return mSave_User_Form
        End Get
        Set(ByVal Value As Boolean)
            mSave_User_Form = Value
        End Set
    End Property

    Public Property Withdrawal_Report() As Boolean
        Get
            Return mWithdrawal_Report
        End Get
        Set(ByVal Value As Boolean)
            mWithdrawal_Report = Value
        End Set
    End Property

    Public Property Voucher_Items() As Boolean
        Get
            Return mVoucher_Items
        End Get
        Set(ByVal Value As Boolean)
            mVoucher_Items = Value
        End Set
    End Property

    ''' <summary>
    ''' Change_DB_Connection and Reset_Database are stored like every other flag, with no extra
    ''' guard in the setter.
    ''' </summary>
    Public Property Change_DB_Connection() As Boolean
        Get
            Return mChange_DB_Connection
        End Get
        Set(ByVal Value As Boolean)
            mChange_DB_Connection = Value
        End Set
    End Property

    Public Property Reset_Database() As Boolean
        Get
            Return mReset_Database
        End Get
        Set(ByVal Value As Boolean)
            mReset_Database = Value
        End Set
    End Property

    Public Property Setup_Printer() As Boolean
        Get
            Return mSetup_Printer
        End Get
        Set(ByVal Value As Boolean)
            mSetup_Printer = Value
        End Set
    End Property

    ''' <summary>
    ''' Adding a right follows this pattern: a new private Boolean field plus a matching property,
    ''' which reads False on any instance that never sets it.
    ''' </summary>
    Public Property Cheque_SavePrint() As Boolean
        Get
            Return mCheque_SavePrint
        End Get
        Set(ByVal Value As Boolean)
            mCheque_SavePrint = Value
        End Set
    End Property
End Class
