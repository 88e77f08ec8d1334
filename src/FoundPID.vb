''' <summary>
''' Per-mark record of found, not-found and destroyed status; each date starts at 1800, so later
''' dates replace it.
''' </summary>
Public Class FoundPID
    Friend PID As String = ""

    Friend Found As Boolean = False
    Friend date_Found As DateTime = #1/1/1800#

    Friend DNF As Boolean = False
    Friend date_DNF As DateTime = #1/1/1800#

    Friend Destroyed As Boolean = False
    Friend date_Destroyed As DateTime = #1/1/1800#

End Class
