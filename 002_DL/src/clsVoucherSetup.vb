''' <summary>
''' Reads a company's Voucher_Setup row (the fields of Modal.clsVocherSetup).
''' </summary>
Public Class clsVoucherSetup
    Public Function SelectAll(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select TaxID, VoucherActive, SaleText1, Rate1, Active1, SaleText2, Rate2, Active2, SaleText3, Rate3, Active3, CompID from Voucher_Setup where CompID=?", CompID)
    End Function
End Class
