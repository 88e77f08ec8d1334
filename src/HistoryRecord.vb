''' <summary>
''' One history entry with date, person and status (Unknown by default); GetYear returns HisDate's
''' year, which is 1800 until a date is set. HisWhomID has no initializer, so it starts as Nothing.
''' </summary>
Public Class HistoryRecord
    Public HisDate As DateTime = #1/1/1800#
    Public HisWhom As String = ""
    Public HisWhomID As String
    Public HistStatus As HisStatus = HisStatus.Unknown

    Public Enum HisStatus
        Unknown

        Good
        Poor
        NotFound
        Destroyed
        SeeDescription
        Monumented
    End Enum

    Public ReadOnly Property GetYear() As Integer
        Get
            Return Me.HisDate.Year
        End Get
    End Property

    Public OrigUnknown As Boolean = False
    Public idxDesc As String = ""

End Class
