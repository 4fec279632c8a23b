''' <summary>
''' Data access for Company rows. Columns come back as CompID, CompanyName, then the rest: the forms
''' read the first two by position.
''' </summary>
Public Class clsCompany
    Const strColumns As String = "CompID, CompanyName, AmountFormatID, Address1, Address2, Phone, Fax, PostalCode, Email, TaxReference1, TaxReference2, TaxReference3, Country, RenewDepositRpt, RenewVoucherRpt, StartVoucherNo"

    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Company")
    End Function

    Public Function SelectByID(ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select " & strColumns & " from Company where CompID=?", CompID)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsCompany)
        clsCommand.Execute("Insert into Company(CompanyName, AmountFormatID, Address1, Address2, Phone, Fax, PostalCode, Email, TaxReference1, TaxReference2, TaxReference3, Country) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
            obj.CompanyName, obj.AmountFormatID, obj.Address1, obj.Address2, obj.Phone, obj.Fax, obj.PostalCode, obj.Email, obj.TaxReference1, obj.TaxReference2, obj.TaxReference3, obj.Country)
    End Sub

    Public Sub UpdateAmountFormat(ByVal obj As Modal.clsCompany)
        clsCommand.Execute("Update Company set AmountFormatID=? where CompID=?", obj.AmountFormatID, obj.CompID)
    End Sub

    Public Sub UpdateDepositReceipt(ByVal obj As Modal.clsCompany)
        clsCommand.Execute("Update Company set RenewDepositRpt=? where CompID=?", obj.RenewDepositRpt, obj.CompID)
    End Sub
End Class
