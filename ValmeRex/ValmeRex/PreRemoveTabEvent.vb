' Declares a callback that takes an integer tab index and returns a Boolean.
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Delegate Function PreRemoveTab(ByVal indx As Integer) As Boolean
End Namespace
