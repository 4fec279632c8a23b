''' <summary>
''' Reads the one-row printer settings (ChqPrinter, VouPrinter).
''' </summary>
Public Class clsDefaultPrinter
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select * from DefaultPrinter")
    End Function

    ''' <summary>
    ''' Writes the one row, making it if the table is empty.
    ''' </summary>
    Public Sub DBUpdate(ByVal ChqPrinter As String, ByVal VouPrinter As String)
        If clsCommand.GetInteger("Select Count(*) from DefaultPrinter") = 0 Then
            clsCommand.Execute("Insert into DefaultPrinter(ChqPrinter, VouPrinter) Values(?, ?)", ChqPrinter, VouPrinter)
        Else
            clsCommand.Execute("Update DefaultPrinter set ChqPrinter=?, VouPrinter=?", ChqPrinter, VouPrinter)
        End If
    End Sub
End Class
