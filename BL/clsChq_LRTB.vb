''' <summary>
''' Per-bank cheque print offsets.
''' </summary>
Public Class clsChq_LRTB
    Dim objDL As New DL.clsChq_LRTB

    Public Function SelectByBankCode(ByVal BankCode As String) As DataTable
        Return objDL.SelectByBankCode(BankCode)
    End Function

    ''' <summary>
    ''' Only the left and top offsets of one BankCode are passed, and this class has no insert.
    ''' </summary>
    Public Sub DBUpdate(ByVal BankCode As String, ByVal Chq_Left As Integer, ByVal Chq_Top As Integer)
        objDL.DBUpdate(BankCode, Chq_Left, Chq_Top)
    End Sub
End Class
