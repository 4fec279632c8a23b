''' <summary>
''' Reads the Country list (ID, CountryCode, CountryName, then the currency and its units).
''' </summary>
Public Class clsCountry
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select ID, CountryCode, CountryName, CurrencyName, CurrencyCode, MainUnit, FractionUnit from Country")
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsCountry)
        clsCommand.Execute("Insert into Country(CountryCode, CountryName, CurrencyName, CurrencyCode, MainUnit, FractionUnit) Values(?, ?, ?, ?, ?, ?)", _
            obj.CountryCode, obj.CountryName, obj.CurrencyName, obj.CurrencyCode, obj.MainUnit, obj.FractionUnit)
    End Sub

    ''' <summary>
    ''' The country is found by its CountryCode, which the banks refer to and which stays as it is.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsCountry)
        clsCommand.Execute("Update Country set CountryName=?, CurrencyName=?, CurrencyCode=?, MainUnit=?, FractionUnit=? where CountryCode=?", _
            obj.CountryName, obj.CurrencyName, obj.CurrencyCode, obj.MainUnit, obj.FractionUnit, obj.CountryCode)
    End Sub
End Class
