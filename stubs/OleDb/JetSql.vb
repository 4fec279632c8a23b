' Part of the System.Data.OleDb stand-in (Jet 4.0 provider): reads the Jet connection string and
' rewrites the Jet SQL the program uses into SQLite's dialect.
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Module JetSql

        Private ReadOnly rxDate As New Regex("\G#(\d{1,2})\D(\d{1,2})\D(\d{4})#")
        Private ReadOnly rxDeleteStar As New Regex("^\s*delete\s+\*\s+from\b", RegexOptions.IgnoreCase)
        Private ReadOnly rxAddBit As New Regex("^\s*alter\s+table\s.*\sbit\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        ''' <summary>
        ''' The file named by Data Source: |DataDirectory| is the program folder (or the
        ''' AppDomain's DataDirectory), backslashes are folder separators and a relative path is
        ''' taken from the program folder. A key given twice takes its last value, as in .NET.
        ''' </summary>
        Function DataSource(ByVal connectionString As String) As String
            Dim strPath As String = Nothing
            For Each part As String In connectionString.Split(";"c)
                Dim k As Integer = part.IndexOf("="c)
                If k > 0 AndAlso part.Substring(0, k).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    strPath = part.Substring(k + 1).Trim().Trim("'"c, """"c)
                End If
            Next
            If strPath Is Nothing Then Throw New ArgumentException("The connection string has no Data Source.")
            Dim strBase As String = AppDomain.CurrentDomain.BaseDirectory
            Dim strDir As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), strBase)
            strPath = Regex.Replace(strPath, "\|DataDirectory\|\\?", Function(m) strDir.TrimEnd("\"c, "/"c) & "\", RegexOptions.IgnoreCase)
            strPath = strPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Return IO.Path.Combine(strBase, strPath)
        End Function

        Function IsExcel(ByVal connectionString As String) As Boolean
            Return Regex.IsMatch(connectionString, "Extended\s+Properties\s*=\s*[""']?\s*Excel", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>
        ''' Jet to SQLite, outside string literals and [names]: #MM/dd/yyyy# dates become the text
        ''' SQLite stores dates as, &amp; and a + next to a text literal become ||; "delete * from"
        ''' loses its *, and a Bit column added by ALTER TABLE is a Yes/No (False, never Null).
        ''' </summary>
        Function Rewrite(ByVal sql As String) As String
            Dim sb As New Text.StringBuilder
            Dim i As Integer = 0
            While i < sql.Length
                Dim ch As Char = sql(i)
                If ch = "'"c OrElse ch = "["c Then
                    Dim strEnd As Char = If(ch = "'"c, "'"c, "]"c)
                    Dim j As Integer = i + 1
                    While j < sql.Length
                        If sql(j) = strEnd Then
                            If ch = "'"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                                j += 1
                            Else
                                Exit While
                            End If
                        End If
                        j += 1
                    End While
                    j = Math.Min(j, sql.Length - 1)
                    sb.Append(sql, i, j - i + 1)
                    i = j + 1
                    Continue While
                End If
                Dim m As Match = If(ch = "#"c, rxDate.Match(sql, i), Match.Empty)
                If m.Success Then
                    Dim dtDate As New Date(CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value))
                    sb.Append("'" & dtDate.ToString("yyyy-MM-dd 00:00:00", Globalization.CultureInfo.InvariantCulture) & "'")
                    i += m.Length
                    Continue While
                End If
                If ch = "&"c OrElse (ch = "+"c AndAlso (NextChar(sql, i + 1) = "'"c OrElse sb.ToString().TrimEnd().EndsWith("'"))) Then
                    sb.Append("||")
                Else
                    sb.Append(ch)
                End If
                i += 1
            End While
            Dim strSQL As String = rxDeleteStar.Replace(sb.ToString(), "delete from")
            If rxAddBit.IsMatch(strSQL) Then strSQL = strSQL.TrimEnd() & " NOT NULL DEFAULT 0"
            Return strSQL
        End Function

        Private Function NextChar(ByVal s As String, ByVal i As Integer) As Char
            While i < s.Length AndAlso Char.IsWhiteSpace(s(i))
                i += 1
            End While
            Return If(i < s.Length, s(i), ControlChars.NullChar)
        End Function
    End Module

End Namespace
