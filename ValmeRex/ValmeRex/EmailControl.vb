Namespace ValmeRex
''' <summary>
''' The e-mail box of frmAddCustomer and frmAddPayee: a plain text box. The forms check the
''' address against their own pattern when they save.
''' </summary>
Public Class EmailControl

End Class
End Namespace
