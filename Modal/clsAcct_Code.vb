''' <summary>
''' An account code under a category (ACCode row).
''' </summary>
Public Class clsAcct_Code
	Private mCodeID As Integer
	''' <summary>
	''' CatID of the parent category. Nothing here checks that such a category exists.
	''' </summary>
	Private mCatID As Integer
	''' <summary>
	''' Held as text, so a code such as 0012 keeps its leading zeros.
	''' </summary>
	Private mAcctCode As String
	Private mDescription As String

	''' <summary>
	''' CodeID is the row's own key, separate from the parent CatID.
	''' </summary>
	Public Property CodeID() As Integer
		Get
			Return mCodeID
		End Get
		Set(ByVal Value As Integer)
			mCodeID = Value
		End Set
	End Property

	Public Property CatID() As Integer
		Get
			Return mCatID
		End Get
		Set(ByVal Value As Integer)
			mCatID = Value
		End Set
	End Property

	Public Property AcctCode() As String
		Get
			Return mAcctCode
		End Get
		Set(ByVal Value As String)
			mAcctCode = Value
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
End Class
