Imports Microsoft.Office.Interop
Namespace ValmeRex
Public Class Export

    ''' <summary>
    ''' Writes column names to row 1 and each data row below it, then saves to filename, replacing
    ''' any file already at that path.
    ''' </summary>
    Public Sub ExportToExcel(ByVal dtTemp As DataTable, ByVal filename As String)
        ' EXCEL CODE.
        ' DECLARATION.
        Dim oexcel As New Excel.Application
        Dim obook As Excel.Workbook
        Dim osheet As Excel.Worksheet
        Try
        obook = oexcel.Workbooks.Add
        osheet = obook.ActiveSheet

        Dim k As Integer = 0
        Dim c As Integer = 0
        For Each col As DataColumn In dtTemp.Columns
            c = c + 1

            'c is to increment the column number 
            oexcel.Cells(1, c) = col.ColumnName

            'this will give the column name to excel file
        Next


        For Each row As DataRow In dtTemp.Rows    'this one is to loop through all datarows of dtTemp
            k = k + 1
            c = 0
            For Each col As DataColumn In dtTemp.Columns    ' to loop through datacolumns of dtTemp
                c = c + 1
                ' Data starts at row 2, under the headers, so the third row of dtTemp lands on sheet
                ' row 4.
                oexcel.Cells(k + 1, c) = row(col.ColumnName)
                'this will give rows to excel file
            Next
        Next


        osheet.Columns.AutoFit()

        If IO.File.Exists(filename) Then
            IO.File.Delete(filename)
        End If
        obook.SaveAs(filename)
        Finally
            If obook IsNot Nothing Then
                obook.Close(False)
            End If
            oexcel.Quit()
        End Try
    End Sub
End Class
End Namespace
