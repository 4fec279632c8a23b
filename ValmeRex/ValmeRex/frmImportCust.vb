Namespace ValmeRex
''' <summary>
''' Import Customer tab of the main window: the frmImportPayee screen for Customer rows.
''' </summary>
Public Class frmImportCust
    Inherits frmImportPayee

    Public Sub New()
        MyBase.New()
        strType = "Customer"
    End Sub
End Class
End Namespace
