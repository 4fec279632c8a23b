''' <summary>
''' Stores a deposit type's ID, name and description. Both String getters double each apostrophe on
''' the way out while the setters keep the raw text, and Nothing or empty text is returned as is.
''' </summary>
Public Class clsDepositType
	Private mDepositTypeID As Integer
	Private mDepositTypeName As String
	Private mDescription As String

	Public Property DepositTypeID() As Integer
		Get
			Return mDepositTypeID
		End Get
		Set(ByVal Value As Integer)
			mDepositTypeID = Value
		End Set
	End Property

	Public Property DepositTypeName() As String
		Get
			If mDepositTypeName = Nothing Then
				Return mDepositTypeName
			Else
				Return mDepositTypeName.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mDepositTypeName = Value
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
End Class
