''' <summary>
''' A bank (Bank row). OldBankCode finds the row to update, so BankCode itself can change.
''' </summary>
Public Class clsBank
	Private mBankCode As String
	''' <summary>
	''' Nothing in this class fills OldBankCode. It stays Nothing until the caller copies in the
	''' code it loaded. If the code is not edited, both fields hold the same text.
	''' </summary>
	Private mOldBankCode As String
	Private mDescription As String
	''' <summary>
	''' CountryCode is an Integer, while clsCompany.Country is a String.
	''' </summary>
	Private mCountryCode As Integer
	Private mActive As Boolean
	''' <summary>
	''' AmountFormat is an Integer stored as given; it is not checked against any AmountFormat row
	''' here.
	''' </summary>
	Private mAmountFormat As Integer

	Public Property BankCode() As String
		Get
			Return mBankCode
		End Get
		Set(ByVal Value As String)
			mBankCode = Value
		End Set
	End Property

	Public Property OldBankCode() As String
		Get
			Return mOldBankCode
		End Get
		Set(ByVal Value As String)
			mOldBankCode = Value
		End Set
	End Property

	Public Property Description() As String
		Get
			Return mDescription
		End Get
		Set(ByVal Value As String)
			mDescription = Value
		End Set
	End Property

	Public Property CountryCode() As Integer
		Get
			Return mCountryCode
		End Get
		Set(ByVal Value As Integer)
			mCountryCode = Value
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

	Public Property AmountFormat() As Integer
		Get
			Return mAmountFormat
		End Get
		Set(ByVal Value As Integer)
			mAmountFormat = Value
		End Set
	End Property
End Class
