''' <summary>
''' Reads the Country list (ID, CountryCode, CountryName, then the currency and its units).
''' </summary>
Public Class clsCountry
    Public Function SelectAll() As DataTable
        Return clsCommand.GetTable("Select ID, CountryCode, CountryName, CurrencyName, CurrencyCode, MainUnit, FractionUnit from Country")
    End Function
End Class
