''' <summary>
''' A company's voucher and tax setup.
''' </summary>
Public Class clsVoucherSetup
    Dim objDL As New DL.clsVoucherSetup

    Public Function SelectAll(ByVal CompID As Integer) As DataTable
        Return objDL.SelectAll(CompID)
    End Function
    Public Sub DBUpdate(ByVal obj As Modal.clsVocherSetup)
        objDL.DBUpdate(obj)
    End Sub
End Class
