''' <summary>
''' Reads a company's Voucher_Setup row (the fields of Modal.clsVocherSetup).
''' </summary>
Public Class clsVoucherSetup
    Public Function SelectAll(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select TaxID, VoucherActive, SaleText1, Rate1, Active1, SaleText2, Rate2, Active2, SaleText3, Rate3, Active3, CompID from Voucher_Setup where CompID=?", CompID)
    End Function
    ''' <summary>
    ''' Saves the company's setup row (the active flag and the three sales taxes), adding it when the
    ''' company has none.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsVocherSetup)
        Dim Cmd As New clsCommand
        Try
            If Cmd.Run("Update Voucher_Setup set VoucherActive=?, SaleText1=?, Rate1=?, Active1=?, SaleText2=?, Rate2=?, Active2=?, SaleText3=?, Rate3=?, Active3=? where CompID=?", _
                obj.VoucherActive, clsCommand.Plain(obj.SaleText1), obj.Rate1, obj.Active1, clsCommand.Plain(obj.SaleText2), obj.Rate2, obj.Active2, clsCommand.Plain(obj.SaleText3), obj.Rate3, obj.Active3, obj.CompID) = 0 Then
                Cmd.Run("Insert into Voucher_Setup(VoucherActive, SaleText1, Rate1, Active1, SaleText2, Rate2, Active2, SaleText3, Rate3, Active3, CompID) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                    obj.VoucherActive, clsCommand.Plain(obj.SaleText1), obj.Rate1, obj.Active1, clsCommand.Plain(obj.SaleText2), obj.Rate2, obj.Active2, clsCommand.Plain(obj.SaleText3), obj.Rate3, obj.Active3, obj.CompID)
            End If
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub
End Class
