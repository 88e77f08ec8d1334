''' <summary>
''' Holds description text, a year defaulting to 1800, and two flags.
''' </summary>
Public Class HistoryDesc
    Public DateUnk As Boolean = False
    Public DescText As String = ""
    Public DescYear As Integer = 1800
    Public DescMe As Boolean = False

    Public idxRecord As String = ""
End Class
