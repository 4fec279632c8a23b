' Declares a delegate with no parameters and no result, used to hand over a unit of work.
Namespace ValmeRex
Public Delegate Sub SomeWorkDelegate()
End Namespace
