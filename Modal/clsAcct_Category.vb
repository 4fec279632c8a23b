''' <summary>
''' An account category of voucher lines (ACCategory row).
''' </summary>
Public Class clsAcct_Category
	''' <summary>
	''' CatID is the key that clsAcct_Code.CatID refers back to.
	''' </summary>
	Private mCatID As Integer
	Private mCatName As String
	Private mDescription As String

	Public Property CatID() As Integer
		Get
			Return mCatID
		End Get
		Set(ByVal Value As Integer)
			mCatID = Value
		End Set
	End Property

	''' <summary>
	''' The name is stored as given; nothing here checks that it is unique.
	''' </summary>
	Public Property CatName() As String
		Get
			Return mCatName
		End Get
		Set(ByVal Value As String)
			mCatName = Value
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
