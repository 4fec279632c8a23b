''' <summary>
''' Licence settings. Only ProductCode doubles single quotes on read. SoftwareType, CompanyName and
''' RegisterDate do not.
''' </summary>
Public Class clsSoftwareConfig
	''' <summary>
	''' Kept as Boolean though the property is String, so setting converts text such as "True" and
	''' reading returns "True" or "False".
	''' </summary>
	Private mSoftwareType As Boolean
	Private mCompanyName As Boolean
	Private mProductCode As String
	Private mRegisterDate As String

	Public Property SoftwareType() As String
		Get
			Return mSoftwareType
		End Get
		Set(ByVal Value As String)
			mSoftwareType = Value
		End Set
	End Property

	Public Property CompanyName() As String
		Get
			Return mCompanyName
		End Get
		Set(ByVal Value As String)
			mCompanyName = Value
		End Set
	End Property

	Public Property ProductCode() As String
		Get
			' A VB string equals Nothing when it is Nothing or empty, so both return unchanged.
			If mProductCode = Nothing Then
				Return mProductCode
			Else
				' Quotes are doubled on each read, e.g. O'Neil reads as O''Neil, while the stored
				' value keeps single quotes.
				Return mProductCode.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mProductCode = Value
		End Set
	End Property

	Public Property RegisterDate() As Date
		Get
			' The date is kept as text, so reading converts it back to a Date.
			Return mRegisterDate
		End Get
		Set(ByVal Value As Date)
			mRegisterDate = Value
		End Set
	End Property
End Class
