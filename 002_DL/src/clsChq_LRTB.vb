''' <summary>
''' Reads a bank's cheque print offsets (Chq_LRTB).
''' </summary>
Public Class clsChq_LRTB
    Public Function SelectByBankCode(ByVal BankCode As String) As DataTable
        Return clsCommand.GetTable("Select * from Chq_LRTB where BankCode=?", BankCode)
    End Function
End Class
