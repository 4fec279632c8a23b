' Part of the System.Data.OleDb stand-in: what Jet's "Excel 8.0" driver does for
' "select * from [Sheet1$]", read through ExcelDataReader. The first row holds the column names
' (a blank one is F1, F2, ...); cells keep their own value (Double, DateTime, String, Boolean).
Imports ExcelDataReader
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Module ExcelSheet

        Function Fill(ByVal file As String, ByVal sql As String, ByVal dt As DataTable) As Integer
            Dim m As Match = Regex.Match(sql, "\[(.+)\$\]")
            If Not m.Success Then Throw New NotSupportedException("Only select * from [Sheet$] is read from a workbook.")
            Dim strSheet As String = m.Groups(1).Value
            Dim intRows As Integer = 0
            Using stream As IO.FileStream = IO.File.Open(file, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Using reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                    While Not String.Equals(reader.Name, strSheet, StringComparison.OrdinalIgnoreCase)
                        If Not reader.NextResult() Then Throw New ArgumentException("'" & strSheet & "$' is not a valid name.")
                    End While
                    If Not reader.Read() Then Return 0
                    Dim names As New List(Of String)
                    For c As Integer = 0 To reader.FieldCount - 1
                        Dim strName As String = If(reader.GetValue(c), "").ToString().Trim()
                        If strName = "" Then strName = "F" & (c + 1)
                        names.Add(strName)
                        ' Columns are typed Object here and each cell keeps its own type, whereas
                        ' Jet gives each column one type guessed from its first rows.
                        If Not dt.Columns.Contains(strName) Then dt.Columns.Add(strName, GetType(Object))
                    Next
                    While reader.Read()
                        Dim row As DataRow = dt.NewRow()
                        Dim blnEmpty As Boolean = True
                        For c As Integer = 0 To names.Count - 1
                            Dim v As Object = reader.GetValue(c)
                            If v IsNot Nothing Then
                                row(names(c)) = v
                                blnEmpty = False
                            End If
                        Next
                        If Not blnEmpty Then
                            dt.Rows.Add(row)
                            intRows += 1
                        End If
                    End While
                End Using
            End Using
            Return intRows
        End Function
    End Module

End Namespace
