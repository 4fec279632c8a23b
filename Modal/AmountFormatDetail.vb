Imports System.Data
''' <summary>
''' Wraps a DataTable of amount-format parts (AmountName, Size, Sequence), like clsVoucherDetial.
''' FormatDetail builds the empty columns before rows are added.
''' </summary>
Public Class AmountFormatDetail
	Dim dtAmountDetail As DataTable = New DataTable()

	Sub FormatDetail()
		dtAmountDetail.Columns.Clear()
		dtAmountDetail.Columns.Add("FormatDetailID")
		dtAmountDetail.Columns.Add("AmountName")
		dtAmountDetail.Columns.Add("Size")
		dtAmountDetail.Columns.Add("Sequence")
	End Sub

	Public Property AmountDetail() As DataTable
		Get
			Return dtAmountDetail
		End Get
		Set(ByVal Value As DataTable)
			dtAmountDetail = Value
		End Set
	End Property
End Class
