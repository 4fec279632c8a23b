''' <summary>
''' Amount-display formats and their parts. DBUpdate is DL's DBAmountFormatUpdate.
''' </summary>
Public Class clsAmountFormat
    ''' <summary>
    ''' The selects return the DL's reused DataTable fields, so the next call on this instance
    ''' clears and refills a table the caller still holds.
    ''' </summary>
    Dim objDL As New DL.clsAmountFormat

    Public Function SelectAllFormat() As DataTable
        Return objDL.SelectAllFormat()
    End Function

    Public Function SelectFormatDetail(ByVal FormatID As Integer) As DataTable
        Return objDL.SelectFormatDetail(FormatID)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAmountFormat, ByVal detail As Modal.AmountFormatDetail)
        objDL.DBInsert(obj, detail)
    End Sub

    ''' <summary>
    ''' The DL needs a "(" in obj.FormatName, and it empties detail's rows once they are written.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsAmountFormat, ByVal detail As Modal.AmountFormatDetail)
        objDL.DBAmountFormatUpdate(obj, detail)
    End Sub

    Public Function deleteFormat(ByVal ID As Integer) As Boolean
        Return objDL.deleteFormat(ID)
    End Function
End Class
