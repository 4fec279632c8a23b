''' <summary>
''' A cheque book of an account (ChequeBook row, key CheqBookID).
''' </summary>
Public Class clsChequeBook
	''' <summary>
	''' AccountID links the book to its account. The class has no member for the CheqBookID key.
	''' </summary>
	Private mAccountID As Integer
	Private mBookName As String
	''' <summary>
	''' NoofCheque, StartNo and EndNo are set separately, and nothing here keeps them consistent
	''' with one another.
	''' </summary>
	Private mNoofCheque As Integer
	Private mStartNo As Integer
	Private mEndNo As Integer
	''' <summary>
	''' A new book starts with Complete set to False until a caller sets it.
	''' </summary>
	Private mComplete As Boolean

	Public Property AccountID() As Integer
		Get
			Return mAccountID
		End Get
		Set(ByVal Value As Integer)
			mAccountID = Value
		End Set
	End Property

	Public Property BookName() As String
		Get
			Return mBookName
		End Get
		Set(ByVal Value As String)
			mBookName = Value
		End Set
	End Property

	Public Property NoofCheque() As Integer
		Get
			Return mNoofCheque
		End Get
		Set(ByVal Value As Integer)
			mNoofCheque = Value
		End Set
	End Property

	Public Property StartNo() As Integer
		Get
			Return mStartNo
		End Get
		Set(ByVal Value As Integer)
			mStartNo = Value
		End Set
	End Property

	Public Property EndNo() As Integer
		Get
			Return mEndNo
		End Get
		Set(ByVal Value As Integer)
			mEndNo = Value
		End Set
	End Property

	Public Property Complete() As Boolean
		Get
			Return mComplete
		End Get
		Set(ByVal Value As Boolean)
			mComplete = Value
		End Set
	End Property
End Class
