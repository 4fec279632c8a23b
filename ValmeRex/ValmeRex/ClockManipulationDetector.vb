Namespace ValmeRex
''' <summary>
''' Checks a 30-day trial licence against the system clock.
''' </summary>
Public Class ClockManipulationDetector
    ''' <summary>
    ''' True when the trial may not run: the clock stands before the licence file's date (set
    ''' back) or after the trial's expiry.
    ''' </summary>
    Public Shared Function DetectClockManipulation(ByVal expireDate As Date, ByVal fileDate As Date) As Boolean
        Dim today As Date = DateTime.Now
        Return today < fileDate OrElse today > expireDate
    End Function
End Class
End Namespace
