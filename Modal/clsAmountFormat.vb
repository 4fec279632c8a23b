''' <summary>
''' An amount-display format header (AmountFormat row).
''' </summary>
Public Class clsAmountFormat
	''' <summary>
	''' FormatID is the header's key. The format's parts are held in a separate AmountFormatDetail
	''' table, to which this class keeps no reference.
	''' </summary>
	Private mFormatID As Integer
	Private mFormatName As String
	''' <summary>
	''' Created_By is free text; nothing here ties it to a Users row.
	''' </summary>
	Private mCreated_By As String
	''' <summary>
	''' NumberFormat and NoofDigit are stored as given, with no range check, so 0 or a negative
	''' value passes through.
	''' </summary>
	Private mNumberFormat As Integer
	Private mNoofDigit As Integer

	Public Property FormatID() As Integer
		Get
			Return mFormatID
		End Get
		Set(ByVal Value As Integer)
			mFormatID = Value
		End Set
	End Property

	Public Property FormatName() As String
		Get
			Return mFormatName
		End Get
		Set(ByVal Value As String)
			mFormatName = Value
		End Set
	End Property

	Public Property Created_By() As String
		Get
			Return mCreated_By
		End Get
		Set(ByVal Value As String)
			mCreated_By = Value
		End Set
	End Property

	Public Property NumberFormat() As Integer
		Get
			Return mNumberFormat
		End Get
		Set(ByVal Value As Integer)
			mNumberFormat = Value
		End Set
	End Property

	Public Property NoofDigit() As Integer
		Get
			Return mNoofDigit
		End Get
		Set(ByVal Value As Integer)
			mNoofDigit = Value
		End Set
	End Property
End Class
