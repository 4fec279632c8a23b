' Holds one voucher item as stored fields: an ID, a company ID, the item text, a numeric account
' category and code, and a Double amount, with no validation. Only Item transforms its value,
' returning it with each apostrophe doubled. Nothing or empty text is returned unchanged, and the
' numeric fields read 0 until set.
Imports System.Data.SqlClient
Public Class clsVoucher_Item

	Private m_ItemID As Integer
	Private m_Item As String
	Private m_ItemCompID As Integer
	Private m_ACCat As Integer
	''' <summary>
	''' ACCode is an Integer here, whereas clsVoucherDetail11 keeps AcctCode as text, so moving a
	''' code between them needs a conversion that drops leading zeros.
	''' </summary>
	Private m_ACCode As Integer
	Private m_Amount As Double

	Public Property ItemID() As Integer
		Get
			Return m_ItemID
		End Get
		Set(ByVal Value As Integer)
			m_ItemID = Value
		End Set
	End Property

	Public Property ItemCompID() As Integer
		Get
			Return m_ItemCompID
		End Get
		Set(ByVal Value As Integer)
			m_ItemCompID = Value
		End Set
	End Property

	Public Property Item() As String
		Get
			If m_Item = Nothing Then
				Return m_Item
			Else
				Return m_Item.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			m_Item = Value
		End Set
	End Property

	Public Property ACCat() As Integer
		Get
			Return m_ACCat
		End Get
		Set(ByVal Value As Integer)
			m_ACCat = Value
		End Set
	End Property

	Public Property ACCode() As Integer
		Get
			Return m_ACCode
		End Get
		Set(ByVal Value As Integer)
			m_ACCode = Value
		End Set
	End Property

	Public Property Amount() As Double
		Get
			Return m_Amount
		End Get
		Set(ByVal Value As Double)
			m_Amount = Value
		End Set
	End Property


End Class
