Imports System.Data.OleDb
''' <summary>
''' The OleDb plumbing the table classes share: a select with positional ? parameters into a new
''' DataTable, a single value, and statements run together in one transaction (Commit, or
''' Rollback on the first error, which is then passed on to the caller).
''' </summary>
Friend Class clsCommand
    Private objConnect As New clsConnectDB
    Private Trans As OleDbTransaction

    Public Sub New()
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
    End Sub

    Private Shared Sub AddValues(ByVal Cmd As OleDbCommand, ByVal values() As Object)
        For Each v As Object In values
            ' A string left unset is written as "", an unset date as Null.
            If v Is Nothing Then v = ""
            If TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then v = DBNull.Value
            Cmd.Parameters.AddWithValue("?", v)
        Next
    End Sub

    Public Function Run(ByVal strSQL As String, ByVal ParamArray values() As Object) As Integer
        Dim Cmd As New OleDbCommand(strSQL, objConnect.conn, Trans)
        AddValues(Cmd, values)
        Return Cmd.ExecuteNonQuery()
    End Function

    Public Function Scalar(ByVal strSQL As String, ByVal ParamArray values() As Object) As Integer
        Dim Cmd As New OleDbCommand(strSQL, objConnect.conn, Trans)
        AddValues(Cmd, values)
        Dim v As Object = Cmd.ExecuteScalar()
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return CInt(v)
    End Function

    Public Sub Commit()
        Trans.Commit()
        objConnect.conn.Close()
    End Sub

    Public Sub Rollback()
        Try
            Trans.Rollback()
        Finally
            objConnect.conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The Modal classes of the first version hand out text with each ' doubled, for SQL built by
    ''' concatenation; a ? parameter takes text as it is, so the doubling is undone.
    ''' </summary>
    Public Shared Function Plain(ByVal s As String) As String
        If s Is Nothing Then Return s
        Return s.Replace("''", "'")
    End Function

    ''' <summary>
    ''' Runs one statement in its own transaction.
    ''' </summary>
    Public Shared Sub Execute(ByVal strSQL As String, ByVal ParamArray values() As Object)
        Dim Cmd As New clsCommand
        Try
            Cmd.Run(strSQL, values)
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub

    Public Shared Function GetTable(ByVal strSQL As String, ByVal ParamArray values() As Object) As DataTable
        Dim objConnect As New clsConnectDB
        Dim dt As New DataTable
        objConnect.conn.ConnectionString = clsConnectDB.strConnectionString
        Try
            Dim da As New OleDbDataAdapter(strSQL, objConnect.conn)
            AddValues(da.SelectCommand, values)
            da.Fill(dt)
        Finally
            objConnect.conn.Close()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' One number, such as a MAX(); 0 when the query finds none.
    ''' </summary>
    Public Shared Function GetInteger(ByVal strSQL As String, ByVal ParamArray values() As Object) As Integer
        Dim Cmd As New clsCommand
        Try
            Dim n As Integer = Cmd.Scalar(strSQL, values)
            Cmd.Commit()
            Return n
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Function
End Class
