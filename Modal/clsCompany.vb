''' <summary>
''' A company (Company row) with its receipt and amount-format settings.
''' </summary>
Public Class clsCompany
	''' <summary>
	''' CompID is the company key. The DL classes take it as an Integer to filter Users,
	''' Voucher_Setup and Voucher_Items rows; the last uses the column ItemCompID.
	''' </summary>
	Private mCompID As Integer
	Private mCompanyName As String
	''' <summary>
	''' An Integer stored as given, with no check that a matching AmountFormat row exists.
	''' </summary>
	Private mAmountFormatID As Integer
	Private mAddress1 As String
	Private mAddress2 As String
	''' <summary>
	''' Phone, Fax and PostalCode are text, so leading zeros, spaces and symbols are kept. None of
	''' them is validated.
	''' </summary>
	Private mPhone As String
	Private mFax As String
	Private mPostalCode As String
	''' <summary>
	''' Email is stored as given, with no format check.
	''' </summary>
	Private mEmail As String
	''' <summary>
	''' The three tax references are independent slots. Any of them can be left Nothing.
	''' </summary>
	Private mTaxReference1 As String
	Private mTaxReference2 As String
	Private mTaxReference3 As String
	''' <summary>
	''' Country is held as text, unlike clsBank.CountryCode, which is an Integer.
	''' </summary>
	Private mCountry As String
	''' <summary>
	''' RenewDepositRpt and RenewVoucherRpt default to False, like any Boolean, until they are set.
	''' </summary>
	Private mRenewDepositRpt As Boolean
	Private mRenewVoucherRpt As Boolean
	''' <summary>
	''' StartVoucherNo starts at 0 until a caller sets it. Nothing here checks it against voucher
	''' numbers already in use.
	''' </summary>
	Private mStartVoucherNo As Integer

	''' <summary>
	''' Like the rest of the class, this property just stores and returns its field.
	''' </summary>
	Public Property CompID() As Integer
		Get
			Return mCompID
		End Get
		Set(ByVal Value As Integer)
			mCompID = Value
		End Set
	End Property

	Public Property CompanyName() As String
		Get
			Return mCompanyName
		End Get
		Set(ByVal Value As String)
			mCompanyName = Value
		End Set
	End Property

	Public Property AmountFormatID() As Integer
		Get
			Return mAmountFormatID
		End Get
		Set(ByVal Value As Integer)
			mAmountFormatID = Value
		End Set
	End Property

	Public Property Address1() As String
		Get
			Return mAddress1
		End Get
		Set(ByVal Value As String)
			mAddress1 = Value
		End Set
	End Property

	Public Property Address2() As String
		Get
			Return mAddress2
		End Get
		Set(ByVal Value As String)
			mAddress2 = Value
		End Set
	End Property

	Public Property Phone() As String
		Get
			Return mPhone
		End Get
		Set(ByVal Value As String)
			mPhone = Value
		End Set
	End Property

	Public Property Fax() As String
		Get
			Return mFax
		End Get
		Set(ByVal Value As String)
			mFax = Value
		End Set
	End Property

	Public Property PostalCode() As String
		Get
			Return mPostalCode
		End Get
		Set(ByVal Value As String)
			mPostalCode = Value
		End Set
	End Property

	Public Property Email() As String
		Get
			Return mEmail
		End Get
		Set(ByVal Value As String)
			mEmail = Value
		End Set
	End Property

	Public Property TaxReference1() As String
		Get
			Return mTaxReference1
		End Get
		Set(ByVal Value As String)
			mTaxReference1 = Value
		End Set
	End Property

	Public Property TaxReference2() As String
		Get
			Return mTaxReference2
		End Get
		Set(ByVal Value As String)
			mTaxReference2 = Value
		End Set
	End Property

	Public Property TaxReference3() As String
		Get
			Return mTaxReference3
		End Get
		Set(ByVal Value As String)
			mTaxReference3 = Value
		End Set
	End Property

	Public Property Country() As String
		Get
			Return mCountry
		End Get
		Set(ByVal Value As String)
			mCountry = Value
		End Set
	End Property

	Public Property RenewDepositRpt() As Boolean
		Get
			Return mRenewDepositRpt
		End Get
		Set(ByVal Value As Boolean)
			mRenewDepositRpt = Value
		End Set
	End Property
	''' <summary>
	''' A separate flag from RenewDepositRpt; setting one does not change the other.
	''' </summary>
	Public Property RenewVoucherRpt() As Boolean
		Get
			Return mRenewVoucherRpt
		End Get
		Set(ByVal Value As Boolean)
			mRenewVoucherRpt = Value
		End Set
	End Property

	''' <summary>
	''' No setter in this class validates its value, so a negative StartVoucherNo is kept as given.
	''' </summary>
	Public Property StartVoucherNo() As Integer
		Get
			Return mStartVoucherNo
		End Get
		Set(ByVal Value As Integer)
			mStartVoucherNo = Value
		End Set
	End Property
End Class
