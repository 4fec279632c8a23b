''' <summary>
''' Stores a withdrawal type's ID, name and description. The name and description getters double
''' each apostrophe on read while the setters keep the raw text, and Nothing or empty text passes
''' through unchanged.
''' </summary>
Public Class clsWithdrawalType
	Private mWithdrawalTypeID As Integer
	''' <summary>
	''' The field is mWithdrawTypeName, matching the property WithdrawTypeName rather than the
	''' WithdrawalTypeID spelling.
	''' </summary>
	Private mWithdrawTypeName As String
	Private mDescription As String

	Public Property WithdrawalTypeID() As Integer
		Get
			Return mWithdrawalTypeID
		End Get
		Set(ByVal Value As Integer)
			mWithdrawalTypeID = Value
		End Set
	End Property

	Public Property WithdrawTypeName() As String
		Get
			If mWithdrawTypeName = Nothing Then
				Return mWithdrawTypeName
			Else
				Return mWithdrawTypeName.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mWithdrawTypeName = Value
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
