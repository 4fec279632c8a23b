''' <summary>
''' Holds one issued cheque or voucher record as stored fields behind read/write properties, with no
''' checks and no derived values. Amount and TotalTax are Double, unlike the Decimal amount in the
''' deposit record, so sums can carry binary rounding. Every String property returns its text with
''' each apostrophe doubled while its setter keeps the raw text. The Integer, Date and Boolean
''' fields fall back to 0, Date's default and False when never assigned.
''' </summary>
Public Class clsIssuedChq_Vou
	Private mIssuedID As Integer
	Private mAccountID As Integer
	Private mAccountNumber As String
	Private mPayeeID As Integer
	Private mChequeNumber As Integer
	Private mIssuedDate As Date
	Private mChequeDate As Date
	''' <summary>
	''' Double: e.g. 0.1 + 0.2 sums to 0.30000000000000004, so totals built from this and TotalTax
	''' may need rounding before they are displayed or compared.
	''' </summary>
	Private mAmount As Double
	Private mDescription As String
	Private mIssuedBy As String
	Private mCrossStatus As Boolean
	Private mChequeStatus As String
	Private mVoucherNo As Integer
	Private mWithdrawalTypeID As String
	''' <summary>
	''' An unassigned ReconDate, like IssuedDate and ChequeDate, reads as Date's default value
	''' rather than as a missing date, so callers must test for that value themselves.
	''' </summary>
	Private mReconDate As Date
	Private mReconStatus As String
	''' <summary>
	''' Double like Amount; the class keeps it as a separate value and never derives it from Amount
	''' or from any rate.
	''' </summary>
	Private mTotalTax As Double
	Private mStatus As String
	Private mUpdatedBy As String
	''' <summary>
	''' CompID, ReceiptNo, ReceiptYear and ChequeBookID are plain Integers that read 0 until
	''' assigned; no link between them is checked here.
	''' </summary>
	Private mCompID As Integer
	Private mReceiptNo As Integer
	Private mReceiptYear As Integer
	Private mChequeBookID As Integer

	Public Property IssuedID() As Integer
		Get
			Return mIssuedID
		End Get
		Set(ByVal Value As Integer)
			mIssuedID = Value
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
			' Nothing and "" compare equal in VB, so both are returned unchanged. Other text comes
			' back with ' turned into '', e.g. Main St's becomes Main St''s, and assigning that
			' result back stores the doubled form.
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

	Public Property ChequeNumber() As Integer
		Get
			Return mChequeNumber
		End Get
		Set(ByVal Value As Integer)
			mChequeNumber = Value
		End Set
	End Property

	Public Property IssuedDate() As Date
		Get
			Return mIssuedDate
		End Get
		Set(ByVal Value As Date)
			mIssuedDate = Value
		End Set
	End Property

	Public Property ChequeDate() As Date
		Get
			Return mChequeDate
		End Get
		Set(ByVal Value As Date)
			mChequeDate = Value
		End Set
	End Property

	Public Property Amount() As Double
		Get
			Return mAmount
		End Get
		Set(ByVal Value As Double)
			mAmount = Value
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

	Public Property IssuedBy() As String
		Get
			If mIssuedBy = Nothing Then
				Return mIssuedBy
			Else
				Return mIssuedBy.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mIssuedBy = Value
		End Set
	End Property

	Public Property CrossStatus() As Boolean
		Get
			Return mCrossStatus
		End Get
		Set(ByVal Value As Boolean)
			mCrossStatus = Value
		End Set
	End Property

	Public Property ChequeStatus() As String
		Get
			If mChequeStatus = Nothing Then
				Return mChequeStatus
			Else
				Return mChequeStatus.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mChequeStatus = Value
		End Set
	End Property

	Public Property VoucherNo() As Integer
		Get
			Return mVoucherNo
		End Get
		Set(ByVal Value As Integer)
			mVoucherNo = Value
		End Set
	End Property

	Public Property WithdrawalTypeID() As Integer
		Get
			Return mWithdrawalTypeID
		End Get
		Set(ByVal Value As Integer)
			mWithdrawalTypeID = Value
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

	Public Property TotalTax() As Double
		Get
			Return mTotalTax
		End Get
		Set(ByVal Value As Double)
			mTotalTax = Value
		End Set
	End Property

	Public Property Status() As String
		Get
			If mStatus = Nothing Then
				Return mStatus
			Else
				Return mStatus.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mStatus = Value
		End Set
	End Property

	Public Property UpdatedBy() As String
		Get
			If mUpdatedBy = Nothing Then
				Return mUpdatedBy
			Else
				Return mUpdatedBy.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mUpdatedBy = Value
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

	Public Property ChequeBookID() As Integer
		Get
			Return mChequeBookID
		End Get
		Set(ByVal Value As Integer)
			mChequeBookID = Value
		End Set
	End Property
End Class
