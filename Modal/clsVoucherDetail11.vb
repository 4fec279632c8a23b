''' <summary>
''' Holds one voucher line: its own DetailID, a VoucherNo, a description, an account code held as
''' text and a Decimal amount. The two String getters double each apostrophe on read, while Nothing
''' or empty text comes back unchanged.
''' </summary>
Public Class clsVoucherDetail11
	Private mDetailID As Integer
	Private mVoucherNo As Integer
	Private mDescription As String
	''' <summary>
	''' AcctCode is a String, so leading zeros such as 0042 survive, which they would not in an
	''' Integer code.
	''' </summary>
	Private mAcctCode As String
	Private mAmount As Decimal

	Public Property DetailID() As Integer
		Get
			Return mDetailID
		End Get
		Set(ByVal Value As Integer)
			mDetailID = Value
		End Set
	End Property

	Public Property VoucherNo() As Integer
		Get
			Return mVoucherNo
		End Get
		Set(ByVal Value As Integer)
			mVoucherNo = Value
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

	Public Property AcctCode() As String
		Get
			If mAcctCode = Nothing Then
				Return mAcctCode
			Else
				Return mAcctCode.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mAcctCode = Value
		End Set
	End Property

	Public Property Amount() As Decimal
		Get
			Return mAmount
		End Get
		Set(ByVal Value As Decimal)
			mAmount = Value
		End Set
	End Property
End Class
