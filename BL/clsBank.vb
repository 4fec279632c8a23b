''' <summary>
''' Banks.
''' </summary>
Public Class clsBank
    ''' <summary>
    ''' Each method forwards to this DL object unchanged and adds no checks.
    ''' </summary>
    Dim objDL As New DL.clsBank

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    ''' <summary>
    ''' The country code is passed as an Integer.
    ''' </summary>
    Public Function SelectbyCountryCode(ByVal CountryCode As Integer) As DataTable
        Return objDL.SelectbyCountryCode(CountryCode)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsBank)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsBank)
        objDL.DBUpdate(obj)
    End Sub
End Class
