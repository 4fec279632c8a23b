''' <summary>
''' A bank account of a company, as the new-company wizard fills it. Account uses
''' StartChequeNo/EndChequeNo/NumberofCheque where ChequeBook uses StartNo/EndNo/NoofCheque.
''' </summary>
Public Class clsAccount
	''' <summary>
	''' Every setter in this class stores its value as given, with no check or conversion.
	''' </summary>
	Private mAccountNumber As String
	Private mAuthorizedPerson As String
	Private mBankCode As String
	''' <summary>
	''' CompID is the company this account belongs to. It starts at 0 until it is set.
	''' </summary>
	Private mCompID As Integer
	Private mCurrencyCode As String
	''' <summary>
	''' A Double is binary floating point, so an amount such as 0.10 is held only approximately.
	''' </summary>
	Private mOpeningBalance As Double
	''' <summary>
	''' MainUnit and FractionUnit are free text. Nothing here ties them to CurrencyCode.
	''' </summary>
	Private mMainUnit As String
	Private mFractionUnit As String
	''' <summary>
	''' A new instance starts inactive, because a Boolean defaults to False.
	''' </summary>
	Private mActive As Boolean
	''' <summary>
	''' The three cheque counters are independent fields; none is derived from the others. A caller
	''' that sets StartChequeNo 1001 and EndChequeNo 1050 must also set NumberofCheque itself.
	''' </summary>
	Private mNumberofCheque As Integer
	Private mStartChequeNo As Integer
	Private mEndChequeNo As Integer

	Public Property AccountNumber() As String
		Get
			Return mAccountNumber
		End Get
		Set(ByVal Value As String)
			mAccountNumber = Value
		End Set
	End Property

	Public Property AuthorizedPerson() As String
		Get
			Return mAuthorizedPerson
		End Get
		Set(ByVal Value As String)
			mAuthorizedPerson = Value
		End Set
	End Property

	Public Property BankCode() As String
		Get
			Return mBankCode
		End Get
		Set(ByVal Value As String)
			mBankCode = Value
		End Set
	End Property

	Public Property CompID() As Integer
		Get
			Return mCompID
		End Get
		Set(ByVal Value As Integer)
			mCompID = Value
		End Set
	End Property

	Public Property CurrencyCode() As String
		Get
			Return mCurrencyCode
		End Get
		Set(ByVal Value As String)
			mCurrencyCode = Value
		End Set
	End Property

	Public Property OpeningBalance() As Double
		Get
			Return mOpeningBalance
		End Get
		Set(ByVal Value As Double)
			mOpeningBalance = Value
		End Set
	End Property

	Public Property MainUnit() As String
		Get
			Return mMainUnit
		End Get
		Set(ByVal Value As String)
			mMainUnit = Value
		End Set
	End Property

	Public Property FractionUnit() As String
		Get
			Return mFractionUnit
		End Get
		Set(ByVal Value As String)
			mFractionUnit = Value
		End Set
	End Property

	Public Property Active() As Boolean
		Get
			Return mActive
		End Get
		Set(ByVal Value As Boolean)
			mActive = Value
		End Set
	End Property

	Public Property NumberofCheque() As Integer
		Get
			Return mNumberofCheque
		End Get
		Set(ByVal Value As Integer)
			mNumberofCheque = Value
		End Set
	End Property

	Public Property StartChequeNo() As Integer
		Get
			Return mStartChequeNo
		End Get
		Set(ByVal Value As Integer)
			mStartChequeNo = Value
		End Set
	End Property

	Public Property EndChequeNo() As Integer
		Get
			Return mEndChequeNo
		End Get
		Set(ByVal Value As Integer)
			mEndChequeNo = Value
		End Set
	End Property
End Class
