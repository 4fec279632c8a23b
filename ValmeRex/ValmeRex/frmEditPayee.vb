Namespace ValmeRex
''' <summary>
''' Edit Customer tab of the main window (the main window opens this class under the caption
''' "Edit Customer"): the frmEditCust screen over the Customer rows; Delete needs the user's
''' Delete_Customer right.
''' </summary>
Public Class frmEditPayee
    Inherits frmEditCust

    Public Sub New()
        MyBase.New()
        strType = "Customer"
        strDeleteRight = "Delete_Customer"
    End Sub
End Class
End Namespace
