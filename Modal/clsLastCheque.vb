''' <summary>
''' Bundles an issue date, company ID, cheque number and account as settable fields. Only
''' AccountNumber transforms its value: it doubles each apostrophe on read, while Nothing or empty
''' text passes through. An unset IssuedDate reads as Date's default.
''' </summary>
Public Class clsLastCheque
	Private mIssuedDate As Date
	Private mCompID As Integer
	Private mChequeNumber As Integer
	Private mAccountID As Integer
	Private mAccountNumber As String

	Public Property IssuedDate() As Date
		Get
			Return mIssuedDate
		End Get
		Set(ByVal Value As Date)
			mIssuedDate = Value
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

	Public Property ChequeNumber() As Integer
		Get
			Return mChequeNumber
		End Get
		Set(ByVal Value As Integer)
			mChequeNumber = Value
		End Set
	End Property

	Public Property AccountID() As Integer
		Get
			Return mAccountID
		End Get
		Set(ByVal Value As Integer)
			mAccountID = Value
		End Set
	End Property

	Public Property AccountNumber() As String
		Get
			If mAccountNumber = Nothing Then
				Return mAccountNumber
			Else
				Return mAccountNumber.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mAccountNumber = Value
		End Set
	End Property
End Class
