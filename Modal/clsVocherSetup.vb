''' <summary>
''' Holds a tax setup as three parallel slots, each made of a SaleText label, a Double rate and an
''' Active flag, plus TaxID, CompID and an overall VoucherActive flag. The slots never refer to each
''' other. Nothing here applies the rates, checks their range or ties a slot's rate to its Active
''' flag. The SaleText getters double each apostrophe on read and leave Nothing or empty text
''' unchanged.
''' </summary>
Public Class clsVocherSetup
	Private mTaxID As Integer
	''' <summary>
	''' VoucherActive is independent of Active1 to Active3; turning it off leaves each slot's own
	''' flag unchanged.
	''' </summary>
	Private mVoucherActive As Boolean
	Private mSaleText1 As String
	''' <summary>
	''' Rates are Doubles stored without rounding or range checks, so a negative or very large rate
	''' is accepted as it is.
	''' </summary>
	Private mRate1 As Double
	Private mActive1 As Boolean
	Private mSaleText2 As String
	Private mRate2 As Double
	Private mActive2 As Boolean
	Private mSaleText3 As String
	Private mRate3 As Double
	Private mActive3 As Boolean
	Private mCompID As Integer

	Public Property TaxID() As Integer
		Get
			Return mTaxID
		End Get
		Set(ByVal Value As Integer)
			mTaxID = Value
		End Set
	End Property

	Public Property VoucherActive() As Boolean
		Get
			Return mVoucherActive
		End Get
		Set(ByVal Value As Boolean)
			mVoucherActive = Value
		End Set
	End Property

	Public Property SaleText1() As String
		Get
			If mSaleText1 = Nothing Then
				Return mSaleText1
			Else
				Return mSaleText1.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mSaleText1 = Value
		End Set
	End Property

	Public Property Rate1() As Double
		Get
			Return mRate1
		End Get
		Set(ByVal Value As Double)
			mRate1 = Value
		End Set
	End Property

	Public Property Active1() As Boolean
		Get
			Return mActive1
		End Get
		Set(ByVal Value As Boolean)
			mActive1 = Value
		End Set
	End Property

	Public Property SaleText2() As String
		Get
			If mSaleText2 = Nothing Then
				Return mSaleText2
			Else
				Return mSaleText2.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mSaleText2 = Value
		End Set
	End Property

	Public Property Rate2() As Double
		Get
			Return mRate2
		End Get
		Set(ByVal Value As Double)
			mRate2 = Value
		End Set
	End Property

	Public Property Active2() As Boolean
		Get
			Return mActive2
		End Get
		Set(ByVal Value As Boolean)
			mActive2 = Value
		End Set
	End Property

	Public Property SaleText3() As String
		Get
			If mSaleText3 = Nothing Then
				Return mSaleText3
			Else
				Return mSaleText3.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mSaleText3 = Value
		End Set
	End Property

	Public Property Rate3() As Double
		Get
			Return mRate3
		End Get
		Set(ByVal Value As Double)
			mRate3 = Value
		End Set
	End Property

	Public Property Active3() As Boolean
		Get
			Return mActive3
		End Get
		Set(ByVal Value As Boolean)
			mActive3 = Value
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
End Class
