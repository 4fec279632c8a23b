''' <summary>
''' Cheque layouts: one row per printable control of a bank.
''' </summary>
Public Class clsAlignmentDetail
    Dim objDL As New DL.clsAlignmentDetail

    Public Function SelectByBankCode(ByVal BankCode As String) As DataTable
        Return objDL.SelectByBankCode(BankCode)
    End Function

    Public Function SelectToExport() As DataTable
        Return objDL.SelectToExport()
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAlignmentDetails)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsAlignmentDetails)
        objDL.DBUpdate(obj)
    End Sub
End Class
