''' <summary>
''' Reads a bank's cheque print offsets (Chq_LRTB).
''' </summary>
Public Class clsChq_LRTB
    Public Function SelectByBankCode(ByVal BankCode As String) As DataTable
        Return clsCommand.GetTable("Select * from Chq_LRTB where BankCode=?", BankCode)
    End Function

    ''' <summary>
    ''' Keeps one offsets row per bank: the old row is replaced, in one transaction.
    ''' </summary>
    Public Sub DBUpdate(ByVal BankCode As String, ByVal Chq_Left As Integer, ByVal Chq_Top As Integer)
        Dim Cmd As New clsCommand
        Try
            Cmd.Run("Delete from Chq_LRTB where BankCode=?", BankCode)
            Cmd.Run("Insert into Chq_LRTB (BankCode, Chq_Left, Chq_Top, Chq_Right, Chq_Bottom) values (?, ?, ?, 0, 0)", BankCode, Chq_Left, Chq_Top)
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub
End Class
