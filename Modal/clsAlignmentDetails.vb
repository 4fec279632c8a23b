''' <summary>
''' One printable control of a bank's cheque layout (one AlignmentDetail row). FontBold is
''' stored in the column Bold.
''' </summary>
Public Class clsAlignmentDetails
	''' <summary>
	''' BankCode and ControlName together pick out one control of one bank's layout.
	''' </summary>
	Private mBankCode As String
	Private mControlName As String
	''' <summary>
	''' Left, Top, Width and Height are whole numbers stored as given, and all start at 0.
	''' </summary>
	Private mLeft As Integer
	Private mTop As Integer
	Private mWidth As Integer
	Private mHeight As Integer
	Private mFontName As String
	''' <summary>
	''' FontSize is an Integer, so a fractional size such as 10.5 cannot be held.
	''' </summary>
	Private mFontSize As Integer
	Private mFontBold As Boolean
	''' <summary>
	''' Star, AllCap and ShowGrid default to False, like every Boolean member, until a caller sets
	''' them.
	''' </summary>
	Private mStar As Boolean
	Private mAllCap As Boolean
	Private mShowGrid As Boolean
	''' <summary>
	''' Orientation, QuickAlign and BgImage are plain strings. Nothing in this class checks or
	''' interprets them.
	''' </summary>
	Private mOrientation As String
	''' <summary>
	''' DateUpdated defaults to Date.MinValue until a caller sets it.
	''' </summary>
	Private mDateUpdated As Date
	Private mQuickAlign As String
	Private mBgImage As String

	''' <summary>
	''' None of the setters validate anything. For example, a negative Width or an empty ControlName
	''' is kept as given.
	''' </summary>
	Public Property BankCode() As String
		Get
			Return mBankCode
		End Get
		Set(ByVal Value As String)
			mBankCode = Value
		End Set
	End Property

	Public Property ControlName() As String
		Get
			Return mControlName
		End Get
		Set(ByVal Value As String)
			mControlName = Value
		End Set
	End Property

	Public Property Left() As Integer
		Get
			Return mLeft
		End Get
		Set(ByVal Value As Integer)
			mLeft = Value
		End Set
	End Property

	Public Property Top() As Integer
		Get
			Return mTop
		End Get
		Set(ByVal Value As Integer)
			mTop = Value
		End Set
	End Property

	Public Property Width() As Integer
		Get
			Return mWidth
		End Get
		Set(ByVal Value As Integer)
			mWidth = Value
		End Set
	End Property

	Public Property Height() As Integer
		Get
			Return mHeight
		End Get
		Set(ByVal Value As Integer)
			mHeight = Value
		End Set
	End Property

	Public Property FontName() As String
		Get
			Return mFontName
		End Get
		Set(ByVal Value As String)
			mFontName = Value
		End Set
	End Property

	Public Property FontSize() As Integer
		Get
			Return mFontSize
		End Get
		Set(ByVal Value As Integer)
			mFontSize = Value
		End Set
	End Property

	Public Property FontBold() As Boolean
		Get
			Return mFontBold
		End Get
		Set(ByVal Value As Boolean)
			mFontBold = Value
		End Set
	End Property

	Public Property Star() As Boolean
		Get
			Return mStar
		End Get
		Set(ByVal Value As Boolean)
			mStar = Value
		End Set
	End Property

	Public Property AllCap() As Boolean
		Get
			Return mAllCap
		End Get
		Set(ByVal Value As Boolean)
			mAllCap = Value
		End Set
	End Property

	Public Property ShowGrid() As Boolean
		Get
			Return mShowGrid
		End Get
		Set(ByVal Value As Boolean)
			mShowGrid = Value
		End Set
	End Property

	Public Property Orientation() As String
		Get
			Return mOrientation
		End Get
		Set(ByVal Value As String)
			mOrientation = Value
		End Set
	End Property

	Public Property DateUpdated() As Date
		Get
			Return mDateUpdated
		End Get
		Set(ByVal Value As Date)
			mDateUpdated = Value
		End Set
	End Property

	Public Property QuickAlign() As String
		Get
			Return mQuickAlign
		End Get
		Set(ByVal Value As String)
			mQuickAlign = Value
		End Set
	End Property

	Public Property BgImage() As String
		Get
			Return mBgImage
		End Get
		Set(ByVal Value As String)
			mBgImage = Value
		End Set
	End Property
End Class
