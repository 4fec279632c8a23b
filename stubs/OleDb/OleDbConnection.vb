' Stand-in for System.Data.OleDb.OleDbConnection (the Jet 4.0 provider), which Mono does not
' implement. A Jet connection string opens the SQLite file named by its Data Source through
' Mono.Data.Sqlite; one with "Extended Properties=Excel ..." names a workbook that
' OleDbDataAdapter.Fill reads (ExcelSheet.vb). The database password is ignored.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private strConnection As String = ""
        Private blnExcelOpen As Boolean
        Friend Sqlite As SqliteConnection
        Friend ExcelFile As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return strConnection
            End Get
            Set(ByVal value As String)
                If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is open.")
                strConnection = If(value, "")
                Sqlite = Nothing
                ExcelFile = Nothing
                If strConnection = "" Then Return
                Dim strSource As String = JetSql.DataSource(strConnection)
                If JetSql.IsExcel(strConnection) Then
                    ExcelFile = strSource
                Else
                    Sqlite = New SqliteConnection("Data Source=" & strSource & ";FailIfMissing=True")
                End If
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If Sqlite IsNot Nothing Then Return Sqlite.State
                If blnExcelOpen Then Return ConnectionState.Open
                Return ConnectionState.Closed
            End Get
        End Property

        Public Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            If Sqlite IsNot Nothing Then
                Sqlite.Open()
            ElseIf ExcelFile IsNot Nothing Then
                ' This only checks that the workbook file exists, whereas Jet opens the workbook
                ' itself and fails on one it cannot read.
                If Not IO.File.Exists(ExcelFile) Then Throw New IO.FileNotFoundException("Could not find file '" & ExcelFile & "'.", ExcelFile)
                blnExcelOpen = True
            Else
                Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            blnExcelOpen = False
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            If Sqlite Is Nothing OrElse Sqlite.State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
            Return New OleDbTransaction(Sqlite.BeginTransaction(), Me)
        End Function

        ''' <summary>
        ''' Does nothing here, whereas OleDb's releases its pooled connections.
        ''' </summary>
        Public Shared Sub ReleaseObjectPool()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbTransaction
        Implements IDisposable

        Friend Sqlite As SqliteTransaction
        Private objConnection As OleDbConnection

        Friend Sub New(ByVal trans As SqliteTransaction, ByVal connection As OleDbConnection)
            Sqlite = trans
            objConnection = connection
        End Sub

        ' Nothing once the transaction is committed or rolled back, as OleDb's.
        Public ReadOnly Property Connection() As OleDbConnection
            Get
                If Sqlite.Connection Is Nothing Then Return Nothing
                Return objConnection
            End Get
        End Property

        Public Sub Commit()
            Sqlite.Commit()
        End Sub

        Public Sub Rollback()
            Sqlite.Rollback()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

End Namespace
