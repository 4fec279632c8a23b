Imports System.Data.OleDb
''' <summary>
''' Holds the database connection. The connection string is set once at start-up (SplashScreen2)
''' and is shared by every data class; each instance has its own connection object over it.
''' </summary>
Public Class clsConnectDB
    Public Shared strConnectionString As String
    Public conn As New OleDbConnection

    Public Property ConnectionString() As String
        Get
            Return strConnectionString
        End Get
        Set(ByVal value As String)
            strConnectionString = value
        End Set
    End Property

    Public Sub connectDB()
        If conn.State = ConnectionState.Open Then conn.Close()
        conn.ConnectionString = strConnectionString
        conn.Open()
    End Sub

    Public Sub releaseallConnection()
        If conn.State = ConnectionState.Open Then conn.Close()
        OleDbConnection.ReleaseObjectPool()
    End Sub
End Class
