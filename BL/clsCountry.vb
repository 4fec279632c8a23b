''' <summary>
''' The country list with currencies and units.
''' </summary>
Public Class clsCountry
    Dim objDL As New DL.clsCountry

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsCountry)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsCountry)
        objDL.DBUpdate(obj)
    End Sub
End Class
