Imports NPOI.HSSF.UserModel
Imports Xunit

Public Class ExportTests
    Private Shared Function Table() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("PayeeName", GetType(String))
        dt.Columns.Add("Amount", GetType(Decimal))
        dt.Columns.Add("ChequeDate", GetType(Date))
        dt.Columns.Add("Memo", GetType(String))
        dt.Rows.Add("Alpha Ltd", 1250.5D, #3/14/2024#, DBNull.Value)
        dt.Rows.Add("Beta", 7D, #1/2/2023#, "rent")
        dt.Rows.Add("Gamma", 0.25D, #12/31/2022#, "x")
        Return dt
    End Function

    Private Shared Function ReadSheet(path As String) As NPOI.SS.UserModel.ISheet
        Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            Return New HSSFWorkbook(fs).GetSheetAt(0)
        End Using
    End Function

    <Fact>
    Public Sub ExportToExcelWritesHeadersAndRowsToSheet1()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "export_" & Guid.NewGuid().ToString("N") & ".xls")
        Try
            Call New ValmeRex.Export().ExportToExcel(Table(), path)
            Dim sheet = ReadSheet(path)
            Assert.Equal("Sheet1", sheet.SheetName)
            Assert.Equal("PayeeName", sheet.GetRow(0).GetCell(0).StringCellValue)
            Assert.Equal("ChequeDate", sheet.GetRow(0).GetCell(2).StringCellValue)
            Assert.Equal("Alpha Ltd", sheet.GetRow(1).GetCell(0).StringCellValue)
            Assert.Equal(1250.5, sheet.GetRow(1).GetCell(1).NumericCellValue)
            Assert.Equal(#3/14/2024#, sheet.GetRow(1).GetCell(2).DateCellValue.Value)
            Assert.True(sheet.GetRow(1).GetCell(3) Is Nothing OrElse sheet.GetRow(1).GetCell(3).StringCellValue = "")
            ' The third data row lands on sheet row 4.
            Assert.Equal("Gamma", sheet.GetRow(3).GetCell(0).StringCellValue)
            Assert.Equal(3, sheet.LastRowNum)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub ExportToExcelReplacesAnExistingFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "export_" & Guid.NewGuid().ToString("N") & ".xls")
        Try
            IO.File.WriteAllText(path, New String("z"c, 100000))
            Dim dt = Table()
            dt.Rows.RemoveAt(2)
            Call New ValmeRex.Export().ExportToExcel(dt, path)
            Dim sheet = ReadSheet(path)
            Assert.Equal(2, sheet.LastRowNum)
            Assert.Equal("rent", sheet.GetRow(2).GetCell(3).StringCellValue)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub
End Class
