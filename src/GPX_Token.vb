''' <summary>
''' Holds survey-mark details for a waypoint: a horizontal and a vertical accuracy category, each
''' defaulting to None, plus text fields for location, mark description and history. Every text
''' field starts as an empty string rather than Nothing, so a new token can be concatenated or
''' compared without first checking for Nothing.
''' </summary>
Public Class GPX_Token
    Public hac As HorAccuracy = HorAccuracy.None

    Public Enum HorAccuracy
        None

        Adjusted
        Scaled
        HH_GPS
    End Enum


    Public vac As VerAccuracy = VerAccuracy.None
    Public Enum VerAccuracy
        None

        Adjusted
        AdjustedUnchecked
        Posted

        Readjusted
        NHeight
        Reset
        Computed
        Leveling
        HLevel
        GPSObservation
        VerticalAngle

        Scaled
        UHeight
        VertCon
        GPSConLv
    End Enum


    Public OtherFlags As String = ""
    Public County As String = ""
    Public Country As String = ""
    Public State As String = ""

    Public QuadName As String = ""
    Public QuadYear As String = ""
    Public MarkType As String = ""
    Public MarkLogo As String = ""
    Public MarkStamp As String = ""
    Public MarkSet As String = ""
    Public MarkSpSet As String = ""
    Public MarkStab As String = ""
    Public MarkProj As String = ""
    Public MarkSDepth As String = ""
    Public MarkRDepth As String = ""
    Public MarkMag As String = ""
    Public MarkSat As String = ""
    Public MarkGrid As String = ""

    Public FindHist As String = ""
    Public FindDesc As String = ""
    Public FullSheet As String = ""
    Public ReferenceBox As String = ""
End Class
