' Reads and writes amount-display formats in an OLE DB database: header rows in AmountFormat and
' their part rows in AmountFormatDetail, linked by FormatID. The select functions fill class-level
' tables and return the same table instance on every call, so a later call replaces what an
' earlier caller holds. DBInsert and DBAmountFormatUpdate each run in one transaction. Both build
' a digit pattern from the part sizes and the decimal count and store it in brackets at the end of
' FormatName. deleteFormat removes a header and its parts without a transaction.
Imports System.Data.OleDb
Imports System.Windows.Forms
''' <summary>
''' Data access for amount-display formats: the AmountFormat header rows and their
''' AmountFormatDetail part rows. The result tables are fields, each emptied before it is
''' filled.
''' </summary>
Public Class clsAmountFormat
    Dim objConnect As New clsConnectDB
    Dim Cmd As OleDbCommand
    Dim Trans As OleDbTransaction
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' dt, dtDefault and dtSelectFormat hold the results of SelectAllFormat, SelectFormatDefault
    ''' and SelectFormatDetail; each is cleared and refilled on its next call, not replaced.
    ''' </summary>
    Dim dt As New DataTable
    Dim dtDefault As New DataTable

    Dim dtSelectFormat As New DataTable
    Dim strSQL As String
    ''' <summary>
    ''' ID of the header being inserted or updated, used in the part-row inserts.
    ''' </summary>
    Dim FormatID As Integer
    ''' <summary>
    ''' On any error the message is shown and the function returns Nothing.
    ''' </summary>
    Public Function SelectAllFormat() As DataTable
        objConnect.conn.ConnectionString = objConnect.strConnectionString
        Try

            da = New OleDbDataAdapter("Select * from AmountFormat ", objConnect.conn)

            dt.Clear()
            ' Fill opens the connection itself when it is closed and closes it again afterward, so
            ' no explicit Open is needed.
            da.Fill(dt)
            objConnect.conn.Close()
            Return dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    Public Function SelectFormatDetail(ByVal ID As Integer) As DataTable
        objConnect.conn.ConnectionString = objConnect.strConnectionString
        Try
            da = New OleDbDataAdapter("Select * from AmountFormatDetail where FormatID=" & ID & " ", objConnect.conn)

            dtSelectFormat.Clear()
            da.Fill(dtSelectFormat)
            objConnect.conn.Close()


            Return dtSelectFormat
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    Public Function SelectFormatDefault(ByVal ID As Integer) As DataTable
        objConnect.conn.ConnectionString = objConnect.strConnectionString
        Try
            ' Same query as SelectFormatDetail but into its own table, so both results can be held
            ' at once; errors here are swallowed and Nothing is returned with no message.
            da = New OleDbDataAdapter("Select * from AmountFormatDetail where FormatID=" & ID & " ", objConnect.conn)

            dtDefault.Clear()
            da.Fill(dtDefault)
            objConnect.conn.Close()


            Return dtDefault
        Catch ex As Exception

        End Try

    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAmountFormat, ByVal objDetail As Modal.AmountFormatDetail)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try

            ' OLE DB binds ? parameters by position, so the two AddWithValue calls must follow the
            ' placeholder order; Nothing becomes an empty string, while NumberFormat and NoofDigit
            ' are concatenated as numbers.
            strSQL = "Insert into AmountFormat(FormatName,Created_By,NumberFormat,NoOfDigit) Values(?, ?," & obj.NumberFormat & "," & obj.NoofDigit & ")"
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@FormatName", If(obj.FormatName, ""))
            Cmd.Parameters.AddWithValue("@Created_By", If(obj.Created_By, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()

            ' Takes the highest FormatID, read inside the same transaction, as the ID of the row
            ' just inserted so the part rows can point at it.
            Cmd = New OleDbCommand("Select Max(FormatID) from AmountFormat", objConnect.conn)
            Cmd.Transaction = Trans
            FormatID = Cmd.ExecuteScalar
            Dim FormatPattern As String = ""
            ' Decimal part is a dot followed by NoofDigit zeros: 2 gives ".00", and 0 gives just
            ' ".".
            Dim lastFormatPattern As String = "."
            For a As Integer = 1 To obj.NoofDigit
                lastFormatPattern = lastFormatPattern & "0"
            Next
            ' Each part row puts Size nines on the left, with a comma before the earlier text, so
            ' later rows end up leftmost: sizes 3 then 2 give "999", then "99,999".
            For Each x In objDetail.AmountDetail.Rows
                If FormatPattern.Length > 0 Then
                    FormatPattern = "," & FormatPattern
                End If
                For a As Integer = 1 To x("Size")
                    FormatPattern = "9" & FormatPattern
                Next
            Next

            ' With that example and two decimals this is "99,999.00"; an empty detail table leaves
            ' only the decimal part.
            Dim LastFormat As String = FormatPattern & lastFormatPattern

            For Each x In objDetail.AmountDetail.Rows
                strSQL = ""
                ' Size and Sequence are concatenated from the row; AmountName is a parameter, and
                ' & "" turns a DBNull into an empty string.
                strSQL = "Insert into AmountFormatDetail(FormatID,AmountName,[Size],Sequence) Values(" & FormatID & ",?," & x("Size") & "," & x("Sequence") & ")"

                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Parameters.AddWithValue("@AmountName", x("AmountName") & "")
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()
            Next
            ' Appends the pattern in brackets to the stored name, e.g. "99,999.00" in brackets;
            ' DBAmountFormatUpdate later cuts the name back at the first "(".
            strSQL = "Update AmountFormat set FormatName=FormatName+'(" & LastFormat & ")' where FormatID=" & FormatID & ""
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            ' Header, parts and name change commit together; on any failure the rollback undoes
            ' all of them.
            Trans.Commit()
        Catch ex As Exception

            Trans.Rollback()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub

    Public Sub DBAmountFormatUpdate(ByVal obj As Modal.clsAmountFormat, ByVal objDetail As Modal.AmountFormatDetail)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            Dim FormatPattern As String = ""
            Dim lastFormatPattern As String = "."
            For a As Integer = 1 To obj.NoofDigit
                lastFormatPattern = lastFormatPattern & "0"
            Next

            For Each x In objDetail.AmountDetail.Rows
                If FormatPattern.Length > 0 Then
                    FormatPattern = "," & FormatPattern
                End If
                For a As Integer = 1 To x("Size")
                    FormatPattern = "9" & FormatPattern
                Next
            Next

            Dim LastFormat As String = FormatPattern & lastFormatPattern
            Dim FormatName As String
            FormatName = obj.FormatName
            ' Keeps the text before the first "(" and adds the new pattern, replacing the old one;
            ' a name with no "(" makes Substring throw, and the catch rolls everything back.
            FormatName = FormatName.Substring(0, FormatName.IndexOf("(")) & "(" & LastFormat & ")"

            strSQL = "Update AmountFormat set FormatName=?, NumberFormat=" & obj.NumberFormat & ",NoOfDigit=" & obj.NoofDigit & " where FormatID=" & obj.FormatID & " "
            FormatID = obj.FormatID
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@FormatName", FormatName)
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            ' Part rows are replaced, not matched: every old row of the format is deleted and the
            ' current rows are reinserted.
            strSQL = "Delete From AmountFormatDetail where FormatID=" & obj.FormatID & " "
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            For Each x In objDetail.AmountDetail.Rows
                strSQL = "Insert into AmountFormatDetail(FormatID,AmountName,[Size],Sequence) Values(" & FormatID & ",?," & x("Size") & "," & x("Sequence") & ")"

                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Parameters.AddWithValue("@AmountName", x("AmountName") & "")
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()
            Next
            ' Empties the caller's detail table once all rows are written.
            objDetail.AmountDetail.Rows.Clear()
            Trans.Commit()
        Catch ex As Exception

            Trans.Rollback()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub

    Public Function deleteFormat(ByVal ID As Integer) As Boolean
        objConnect.conn.ConnectionString = objConnect.strConnectionString
        Try

            ' A command does not open its connection the way an adapter does, so it is opened here
            ' when closed.
            If objConnect.conn.State = ConnectionState.Closed Then
                objConnect.conn.Open()
            End If
            Dim strSQL As String
            ' Header is deleted first, then parts, with no transaction; an error at either step
            ' closes the connection and returns False with no message.
            strSQL = "delete * from AmountFormat where FormatID=" & ID & " "
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.ExecuteNonQuery()

            strSQL = "delete * from AmountFormatDetail where FormatID=" & ID & " "
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.ExecuteNonQuery()
            objConnect.conn.Close()
            Return True
        Catch ex As Exception
            objConnect.conn.Close()
            Return False
        End Try

    End Function

End Class
