' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter(Collection) and OleDbDataAdapter
' (the Jet 4.0 provider, not implemented by Mono). Each statement is rewritten from the Jet
' dialect (JetSql.vb) and run by SQLite; "?" markers are bound by position, as OleDb does.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits ObjectModel.Collection(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, Optional ByVal connection As OleDbConnection = Nothing, Optional ByVal transaction As OleDbTransaction = Nothing)
            CommandText = cmdText
            Me.Connection = connection
            Me.Transaction = transaction
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("The command has no open database connection.")
            Dim cmd As New SqliteCommand(JetSql.Rewrite(CommandText), Connection.Sqlite)
            ' A command with no Transaction still runs inside the connection's open SQLite
            ' transaction here, whereas OleDb throws when the connection has a pending transaction
            ' the command lacks.
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Sqlite
            For Each p As OleDbParameter In Parameters
                ' A Value of Nothing is bound as NULL here, whereas with OleDb and Jet such a
                ' parameter fails as having no value.
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' Adds the rows (and any new columns) to the table. A closed connection is opened for the
        ''' read and closed again; an open one stays open.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If SelectCommand.Connection IsNot Nothing AndAlso SelectCommand.Connection.ExcelFile IsNot Nothing Then
                Return ExcelSheet.Fill(SelectCommand.Connection.ExcelFile, SelectCommand.CommandText, dataTable)
            End If
            Using da As New SqliteDataAdapter(SelectCommand.ToSqlite())
                Return da.Fill(dataTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
