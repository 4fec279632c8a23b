''' <summary>
''' Holds one deposit record as plain fields behind read/write properties, with no validation and no
''' computed values. Numbers, dates and the Decimal amount come back exactly as stored. Every String
''' property returns its text with each apostrophe doubled, while its setter keeps the raw text, so
''' reading a value and assigning it back doubles the apostrophes again.
''' </summary>
Public Class clsDepositDetail
	Private mDepositID As Integer
	Private mDepositDate As Date
	Private mDepositTypeID As Integer
	Private mAccountID As Integer
	Private mAccountNumber As String
	Private mPayeeID As Integer
	Private mDescription As String
	''' <summary>
	''' Decimal, so a cent amount such as 10.10 is held exactly, without binary rounding.
	''' </summary>
	Private mAmount As Decimal
	Private mReconStatus As String
	''' <summary>
	''' Left unset, ReconDate reads as Date's default (midnight, 1 January of year 1) rather than as
	''' an empty value, and the same holds for DepositDate.
	''' </summary>
	Private mReconDate As Date
	Private mReceiptNo As Integer
	Private mReceiptYear As Integer

	Public Property DepositID() As Integer
		Get
			Return mDepositID
		End Get
		Set(ByVal Value As Integer)
			mDepositID = Value
		End Set
	End Property

	Public Property DepositDate() As Date
		Get
			Return mDepositDate
		End Get
		Set(ByVal Value As Date)
			mDepositDate = Value
		End Set
	End Property

	Public Property DepositTypeID() As Integer
		Get
			Return mDepositTypeID
		End Get
		Set(ByVal Value As Integer)
			mDepositTypeID = Value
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
			' VB string equality treats Nothing and "" as equal, so both skip Replace and come
			' back as stored. Any other text has ' doubled, e.g. owner's share comes back as
			' owner''s share.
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

	Public Property PayeeID() As Integer
		Get
			Return mPayeeID
		End Get
		Set(ByVal Value As Integer)
			mPayeeID = Value
		End Set
	End Property

	Public Property Description() As String
		Get
			If mDescription = Nothing Then
				Return mDescription
			Else
				Return mDescription.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mDescription = Value
		End Set
	End Property

	Public Property Amount() As Decimal
		Get
			Return mAmount
		End Get
		Set(ByVal Value As Decimal)
			mAmount = Value
		End Set
	End Property

	Public Property ReconStatus() As String
		Get
			If mReconStatus = Nothing Then
				Return mReconStatus
			Else
				Return mReconStatus.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mReconStatus = Value
		End Set
	End Property

	Public Property ReconDate() As Date
		Get
			Return mReconDate
		End Get
		Set(ByVal Value As Date)
			mReconDate = Value
		End Set
	End Property

	Public Property ReceiptNo() As Integer
		Get
			Return mReceiptNo
		End Get
		Set(ByVal Value As Integer)
			mReceiptNo = Value
		End Set
	End Property

	Public Property ReceiptYear() As Integer
		Get
			Return mReceiptYear
		End Get
		Set(ByVal Value As Integer)
			mReceiptYear = Value
		End Set
	End Property
End Class
