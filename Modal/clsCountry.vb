''' <summary>
''' A country with its currency and the names of its main and fraction units (Country row).
''' </summary>
Public Class clsCountry
    Public Property CountryCode As Integer
    Public Property CountryName As String
    Public Property CurrencyName As String
    Public Property CurrencyCode As String
    Public Property MainUnit As String
    Public Property FractionUnit As String
End Class
