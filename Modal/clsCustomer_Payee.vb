''' <summary>
''' A customer or payee (Customer_Payee row); Type is "Customer" or "Payee".
''' </summary>
Public Class clsCustomer_Payee
	''' <summary>
	''' Each field backs the property named the same without the m prefix; strings start as Nothing
	''' and integers as 0 until set.
	''' </summary>
	Private mID As Integer
	Private mName As String
	Private mType As String
	Private mCompID As Integer
	Private mAddress1 As String
	Private mAddress2 As String
	Private mPhoneNumber As String
	Private mFaxNumber As String
	Private mEmail As String
	Private mCountry As String
	Private mPostalCode As String

	''' <summary>
	''' Every property stores and returns its value unchanged, with no trimming or check, unlike
	''' clsVoucher_Item.Item, which doubles quotes on read.
	''' </summary>
	Public Property ID() As Integer
		Get
			Return mID
		End Get
		Set(ByVal Value As Integer)
			mID = Value
		End Set
	End Property

	Public Property Name() As String
		Get
			Return mName
		End Get
		Set(ByVal Value As String)
			mName = Value
		End Set
	End Property

	''' <summary>
	''' The setter accepts any string, so nothing in this class limits Type to "Customer" or
	''' "Payee".
	''' </summary>
	Public Property Type() As String
		Get
			Return mType
		End Get
		Set(ByVal Value As String)
			mType = Value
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

	Public Property Address1() As String
		Get
			Return mAddress1
		End Get
		Set(ByVal Value As String)
			mAddress1 = Value
		End Set
	End Property

	Public Property Address2() As String
		Get
			Return mAddress2
		End Get
		Set(ByVal Value As String)
			mAddress2 = Value
		End Set
	End Property

	''' <summary>
	''' Phone and fax numbers are strings, so separators and spaces are kept as given.
	''' </summary>
	Public Property PhoneNumber() As String
		Get
			Return mPhoneNumber
		End Get
		Set(ByVal Value As String)
			mPhoneNumber = Value
		End Set
	End Property

	Public Property FaxNumber() As String
		Get
			Return mFaxNumber
		End Get
		Set(ByVal Value As String)
			mFaxNumber = Value
		End Set
	End Property

	Public Property Email() As String
		Get
			Return mEmail
		End Get
		Set(ByVal Value As String)
			mEmail = Value
		End Set
	End Property

	''' <summary>
	''' Country is held as free text, not as a clsCountry or its integer CountryCode.
	''' </summary>
	Public Property Country() As String
		Get
			Return mCountry
		End Get
		Set(ByVal Value As String)
			mCountry = Value
		End Set
	End Property

	''' <summary>
	''' As a string, a postal code keeps leading zeros.
	''' </summary>
	Public Property PostalCode() As String
		Get
			Return mPostalCode
		End Get
		Set(ByVal Value As String)
			mPostalCode = Value
		End Set
	End Property
End Class
