''' <summary>
''' Reset Database: clears a company's cheques, vouchers and deposits.
''' </summary>
Public Class clsResetDatabase
    Dim objDL As New DL.clsResetDatabase

    Public Sub DBReset(ByVal CompID As Integer)
        objDL.DBReset(CompID)
    End Sub
End Class
