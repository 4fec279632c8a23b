''' <summary>
''' Reads the one-row printer settings (ChqPrinter, VouPrinter).
''' </summary>
Public Class clsDefaultPrinter
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select * from DefaultPrinter")
    End Function
End Class
