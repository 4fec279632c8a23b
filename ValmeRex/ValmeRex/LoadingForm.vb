' Declares the LoadingForm class in the ValmeRex namespace, with no members of its own.
Namespace ValmeRex
Public Class LoadingForm

End Class
End Namespace
