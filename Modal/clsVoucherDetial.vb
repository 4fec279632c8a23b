' Wraps one DataTable for voucher lines. The constructor leaves it with no columns, so FormatTable
' must run before any rows are added for the seven named columns to exist.
Imports System.Data.SqlClient
Imports System.Data
Public Class clsVoucherDetial
	Dim dtVoucherDetail As DataTable = New DataTable()

	Public Sub New()
	End Sub

	Sub FormatTable()
		FormatVoucherDetail()
	End Sub


	Private Sub FormatVoucherDetail()

		' Clearing first lets FormatTable run again, or on a table assigned through VoucherDetail,
		' without Columns.Add throwing a duplicate-name error.
		dtVoucherDetail.Columns.Clear()

		' Columns.Add with only a name creates String columns, so Amount and the Tax columns hold
		' text and need conversion before any arithmetic.
		dtVoucherDetail.Columns.Add("VoucherNo")
		dtVoucherDetail.Columns.Add("Description")
		dtVoucherDetail.Columns.Add("AcctCode")
		dtVoucherDetail.Columns.Add("Amount")
		dtVoucherDetail.Columns.Add("Tax1")
		dtVoucherDetail.Columns.Add("Tax2")
		dtVoucherDetail.Columns.Add("Tax3")
	End Sub


	''' <summary>
	''' Get returns the same table instance, so rows a caller adds show up here; Set replaces the
	''' instance entirely.
	''' </summary>
	Public Property VoucherDetail() As DataTable
		Get
			Return dtVoucherDetail
		End Get
		Set(ByVal Value As DataTable)
			dtVoucherDetail = Value
		End Set
	End Property

End Class
