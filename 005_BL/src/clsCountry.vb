''' <summary>
''' The country list with currencies and units.
''' </summary>
Public Class clsCountry
    Dim objDL As New DL.clsCountry

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function
End Class
