''' <summary>
''' Reset Database (main window, Maintenance menu): removes what a company has entered — its issued
''' cheques and vouchers with their voucher lines, and the deposits of its accounts — in one
''' transaction. Banks, accounts, payees, users and settings stay.
''' </summary>
Public Class clsResetDatabase
    Public Sub DBReset(ByVal CompID As Integer)
        Dim Cmd As New clsCommand
        Try
            Cmd.Run("Delete from VoucherDetail where IssuedID in (Select IssuedID from IssuedChq_Voucher where CompID=?)", CompID)
            Cmd.Run("Delete from IssuedChq_Voucher where CompID=?", CompID)
            Cmd.Run("Delete from Deposit where AccountID in (Select AccountID from Account where CompID=?)", CompID)
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub
End Class
