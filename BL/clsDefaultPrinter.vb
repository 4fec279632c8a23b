''' <summary>
''' The cheque and voucher printers.
''' </summary>
Public Class clsDefaultPrinter
    Dim objDL As New DL.clsDefaultPrinter

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Sub DBUpdate(ByVal ChqPrinter As String, ByVal VouPrinter As String)
        objDL.DBUpdate(ChqPrinter, VouPrinter)
    End Sub
End Class
