Imports Xunit

Public Class ExportTests
    ''' <summary>
    ''' Three rows mixing text, decimal and date columns, with a Null memo in the first, so the
    ''' round trip checks each kind.
    ''' </summary>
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

    ''' <summary>Reads the file back as the program imports a workbook: select * from [Sheet1$].</summary>
    Private Shared Function ReadBack(path As String) As DataTable
        ' Reading through the program's own importer checks the file the way the program will read
        ' it.
        Return New DL.clsImport().LoadImportFile(New Modal.clsImport With {.filename = path})
    End Function

    <Fact>
    Public Sub ExportToExcelWritesHeadersAndRowsToSheet1()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "export_" & Guid.NewGuid().ToString("N") & ".xls")
        Try
            Call New ValmeRex.Export().ExportToExcel(Table(), path)
            Dim back As DataTable = ReadBack(path)
            Assert.Equal({"PayeeName", "Amount", "ChequeDate", "Memo"}, back.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
            Assert.Equal(3, back.Rows.Count)
            Assert.Equal("Alpha Ltd", back.Rows(0)("PayeeName").ToString())
            ' The decimal comes back as a number that is compared after CDbl, so the type it
            ' returns as doesn't matter.
            Assert.Equal(1250.5, CDbl(back.Rows(0)("Amount")))
            Assert.Equal(#3/14/2024#, CDate(back.Rows(0)("ChequeDate")))
            ' The Null memo reads back as empty text.
            Assert.Equal("", back.Rows(0)("Memo").ToString())
            Assert.Equal("Gamma", back.Rows(2)("PayeeName").ToString())
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub ExportToExcelReplacesAnExistingFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "export_" & Guid.NewGuid().ToString("N") & ".xls")
        Try
            ' The target is filled with plain text that isn't a workbook. Reading back the new two
            ' rows succeeds only if the export replaced that file.
            IO.File.WriteAllText(path, New String("z"c, 100000))
            Dim dt = Table()
            ' One row is removed, so the count of 2 distinguishes this export from the first
            ' test's three rows.
            dt.Rows.RemoveAt(2)
            Call New ValmeRex.Export().ExportToExcel(dt, path)
            Dim back As DataTable = ReadBack(path)
            Assert.Equal(2, back.Rows.Count)
            Assert.Equal("rent", back.Rows(1)("Memo").ToString())
        Finally
            IO.File.Delete(path)
        End Try
    End Sub
End Class
