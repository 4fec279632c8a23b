' Declares an empty class with no fields, members or behaviour.
Namespace ValmeRex
Public Class clsImagewithXML

End Class
End Namespace
