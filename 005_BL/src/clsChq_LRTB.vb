''' <summary>
''' Per-bank cheque print offsets.
''' </summary>
Public Class clsChq_LRTB
    Dim objDL As New DL.clsChq_LRTB

    Public Function SelectByBankCode(ByVal BankCode As String) As DataTable
        Return objDL.SelectByBankCode(BankCode)
    End Function
End Class
