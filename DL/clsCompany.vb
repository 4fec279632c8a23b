''' <summary>
''' Data access for Company rows. Columns come back as CompID, CompanyName, then the rest: the forms
''' read the first two by position.
''' </summary>
Public Class clsCompany
    Const strColumns As String = "CompID, CompanyName, AmountFormatID, Address1, Address2, Phone, Fax, PostalCode, Email, TaxReference1, TaxReference2, TaxReference3, Country, RenewDepositRpt, RenewVoucherRpt, StartVoucherNo"

    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Company")
    End Function

    ''' <summary>
    ''' Nothing when the database cannot be read, as the selects of clsBank: the splash screen then
    ''' offers to choose another database.
    ''' </summary>
    Public Function SelectByID(ByVal CompID As Integer) As DataTable
        Try
            Return clsCommand.GetTable("Select " & strColumns & " from Company where CompID=?", CompID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds the company, numbering its vouchers from 1, with its (inactive) voucher setup row, in one
    ''' transaction.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsCompany)
        Dim Cmd As New clsCommand
        Try
            Cmd.Run("Insert into Company(CompanyName, AmountFormatID, Address1, Address2, Phone, Fax, PostalCode, Email, TaxReference1, TaxReference2, TaxReference3, Country, StartVoucherNo) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                obj.CompanyName, obj.AmountFormatID, obj.Address1, obj.Address2, obj.Phone, obj.Fax, obj.PostalCode, obj.Email, obj.TaxReference1, obj.TaxReference2, obj.TaxReference3, obj.Country, 1)
            Dim CompID As Integer = Cmd.Scalar("Select Max(CompID) from Company")
            Cmd.Run("Insert into Voucher_Setup(VoucherActive, SaleText1, Rate1, Active1, SaleText2, Rate2, Active2, SaleText3, Rate3, Active3, CompID) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                False, "", 0, False, "", 0, False, "", 0, False, CompID)
            Cmd.Commit()
        Catch ex As Exception
            Cmd.Rollback()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The details the Edit Company screen shows.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsCompany)
        clsCommand.Execute("Update Company set CompanyName=?, AmountFormatID=?, Address1=?, Address2=?, Phone=?, Fax=?, PostalCode=?, Email=?, TaxReference1=?, TaxReference2=?, TaxReference3=?, Country=? where CompID=?", _
            obj.CompanyName, obj.AmountFormatID, obj.Address1, obj.Address2, obj.Phone, obj.Fax, obj.PostalCode, obj.Email, obj.TaxReference1, obj.TaxReference2, obj.TaxReference3, obj.Country, obj.CompID)
    End Sub

    Public Sub UpdateAmountFormat(ByVal obj As Modal.clsCompany)
        clsCommand.Execute("Update Company set AmountFormatID=? where CompID=?", obj.AmountFormatID, obj.CompID)
    End Sub

    Public Sub UpdateDepositReceipt(ByVal obj As Modal.clsCompany)
        clsCommand.Execute("Update Company set RenewDepositRpt=? where CompID=?", obj.RenewDepositRpt, obj.CompID)
    End Sub
    ''' <summary>
    ''' The voucher receipt settings: renew the numbers each year, and the number vouchers start at.
    ''' </summary>
    Public Sub UpdateVoucherReceipt(ByVal obj As Modal.clsCompany)
        clsCommand.Execute("Update Company set RenewVoucherRpt=?, StartVoucherNo=? where CompID=?", obj.RenewVoucherRpt, obj.StartVoucherNo, obj.CompID)
    End Sub
End Class
