Imports Xunit

Public Class ModalTests
    <Fact>
    Public Sub VoucherDetailFormatTableCanRunAgain()
        Dim detail As New Modal.clsVoucherDetial
        detail.FormatTable()
        detail.VoucherDetail.Rows.Add("V1", "Paper", "A100", "10.00", "0", "0", "0")
        ' FormatTable must be safe to call again once the table holds a row, keeping exactly seven
        ' columns with VoucherNo first.
        detail.FormatTable()
        Assert.Equal(7, detail.VoucherDetail.Columns.Count)
        Assert.Equal("VoucherNo", detail.VoucherDetail.Columns(0).ColumnName)
    End Sub
End Class
