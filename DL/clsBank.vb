' Reads and writes bank rows in the Bank table over OLE DB. The select functions fill class-level
' tables that are cleared and refilled on each call, and they return Nothing on error with no
' message. DBInsert and DBUpdate each run in a transaction, and DBUpdate also carries a changed
' bank code over to AlignmentDetail and Account rows.
Imports System.Data.OleDb
Public Class clsBank
    Dim objConnect As New clsConnectDB
    Dim Cmd As OleDbCommand
    Dim Trans As OleDbTransaction
    Dim da As OleDbDataAdapter
    Dim dt As New DataTable
    Dim strSQL As String

    Dim dtSelectByCountryCode As New DataTable
    Public Function SelectAll() As DataTable
        objConnect.conn.ConnectionString = objConnect.strConnectionString
        Try

            da = New OleDbDataAdapter("Select * from Bank order by BankCode", objConnect.conn)

            dt.Clear()
            da.Fill(dt)
            objConnect.conn.Close()


            Return dt
        Catch ex As Exception

        End Try

    End Function

    Public Function SelectbyCountryCode(ByVal countrycode As Integer) As DataTable
        objConnect.conn.ConnectionString = objConnect.strConnectionString
        Try

            ' countrycode is an Integer, so the filter is a plain number; rows come back sorted by
            ' BankCode.
            da = New OleDbDataAdapter("Select * from Bank where CountryCode=" & countrycode & " order by BankCode", objConnect.conn)

            dtSelectByCountryCode.Clear()
            da.Fill(dtSelectByCountryCode)
            objConnect.conn.Close()


            Return dtSelectByCountryCode
        Catch ex As Exception

        End Try

    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsBank)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            ' BankCode and Description are positional ? parameters added in placeholder order;
            ' CountryCode, Active and AmountFormat are concatenated into the text.
            strSQL = "Insert into Bank(BankCode,Description,CountryCode,Active,AmountFormat) Values(?, ? , " & obj.CountryCode & " , " & obj.Active & "," & obj.AmountFormat & ")"
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@BankCode", If(obj.BankCode, ""))
            Cmd.Parameters.AddWithValue("@Description", If(obj.Description, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As Exception
            ' Errors are rolled back and swallowed, so the caller cannot tell whether the insert
            ' happened.
            Trans.Rollback()
            objConnect.conn.Close()
        End Try
        objConnect.conn.Close()
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsBank)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            ' BankCode itself may change: the row is found by OldBankCode, the third ?, so
            ' parameters must be added as new code, description, then old code.
            strSQL = "Update Bank set BankCode=?, Description = ?,CountryCode=" & obj.CountryCode & ",Active=" & obj.Active & ",AmountFormat=" & obj.AmountFormat & " where BankCode=? "
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@BankCode", If(obj.BankCode, ""))
            Cmd.Parameters.AddWithValue("@Description", If(obj.Description, ""))
            Cmd.Parameters.AddWithValue("@OldBankCode", If(obj.OldBankCode, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()

            ' Moves references from the old code to the new one in the same transaction, so the
            ' bank and its references change together or not at all.
            strSQL = "Update AlignmentDetail set BankCode=? where BankCode=?"
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@BankCode", If(obj.BankCode, ""))
            Cmd.Parameters.AddWithValue("@OldBankCode", If(obj.OldBankCode, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()

            strSQL = "Update Account set BankCode=? where BankCode=?"
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@BankCode", If(obj.BankCode, ""))
            Cmd.Parameters.AddWithValue("@OldBankCode", If(obj.OldBankCode, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As Exception

            ' The error is rethrown after rollback and close, so the caller sees it, and the Close
            ' after End Try is skipped.
            Trans.Rollback()
            objConnect.conn.Close()
            Throw
        End Try
        objConnect.conn.Close()
    End Sub
End Class
