' Reads the sheet named Sheet1 of an Excel workbook into one reused DataTable through the Jet OLE
' DB provider, returning Nothing if reading fails.
Imports Modal
Imports System.Data.OleDb

Public Class clsImport
    Private MyConnection As OleDbConnection
    Private dt As New DataTable
    Private MyAdapter As OleDbDataAdapter

    Function LoadImportFile(ByVal obj As Modal.clsImport) As DataTable
        Try
            ' Resets rows and columns from an earlier import; every call returns this
            ' same table.
            dt.Reset()
            MyConnection = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & obj.filename & "';Extended Properties=Excel 8.0;")
            ' A workbook without a sheet named Sheet1 makes Fill throw, which ends in the empty
            ' Catch.
            MyAdapter = New OleDbDataAdapter("select * from [Sheet1$]", MyConnection)
            MyAdapter.Fill(dt)

            Return dt
        Catch ex As Exception

        End Try
        ' This is reached only after an exception, because success returns earlier.
        If MyConnection IsNot Nothing Then
            MyConnection.Close()
        End If
        Return Nothing
    End Function


End Class
