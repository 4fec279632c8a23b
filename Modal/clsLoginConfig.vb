''' <summary>
''' Holds login settings as stored values, two Boolean flags and three strings, with no checks and
''' no persistence of its own. Each String getter returns its text with every apostrophe doubled
''' while the setter keeps the raw text, and Nothing or empty text comes back unchanged.
''' </summary>
Public Class clsLoginConfig
	Private mDefault As Boolean
	Private mRemember As Boolean
	Private mUserName As String
	Private mPassword As String
	Private mCompanyName As String

	''' <summary>
	''' Exposed as LoginDefault although the backing field is mDefault, so search for both names
	''' when changing it.
	''' </summary>
	Public Property LoginDefault() As Boolean
		Get
			Return mDefault
		End Get
		Set(ByVal Value As Boolean)
			mDefault = Value
		End Set
	End Property

	Public Property Remember() As Boolean
		Get
			Return mRemember
		End Get
		Set(ByVal Value As Boolean)
			mRemember = Value
		End Set
	End Property

	Public Property UserName() As String
		Get
			If mUserName = Nothing Then
				Return mUserName
			Else
				Return mUserName.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mUserName = Value
		End Set
	End Property

	Public Property Password() As String
		Get
			If mPassword = Nothing Then
				Return mPassword
			Else
				Return mPassword.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mPassword = Value
		End Set
	End Property

	Public Property CompanyName() As String
		Get
			If mCompanyName = Nothing Then
				Return mCompanyName
			Else
				Return mCompanyName.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mCompanyName = Value
		End Set
	End Property
End Class
