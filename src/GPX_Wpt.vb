''' <summary>
''' Describes one waypoint and its extension data: each GPX_Waypoint creates its own GC extension,
''' GSK extension, token and child collection when constructed, so these members are never Nothing
''' on a new object. The GC extension keeps attributes and logs in untyped Collection objects, so
''' items come back as Object and need a cast when read. Times default to 1800 except the GSK
''' DNFDate and UserFound, which have no initializer and so hold DateTime's minimum value; UserFound
''' sits beside a separate _Flg_UserFound Boolean. Numeric fields start at zero and strings start
''' empty.
''' </summary>
Public Class GPX_Waypoint
    Public Lat As Decimal = 0
    Public Lon As Decimal = 0
    Public Ele As Decimal = 0
    Public Time As DateTime = #1/1/1800#
    Public Name As String = ""
    Public Desc As String = ""
    Public Src As String = ""
    Public URL As String = ""
    Public URLName As String = ""
    Public Sym As String = ""
    Public Type As String = ""

    Public EXTGround As New GPX_Wpt_GC
    Public EXTGsak As New GPX_Wpt_GSK

    Public int_Token As New GPX_Token
    Public int_Childs As New Collection
End Class

Public Class GPX_Wpt_GC
    Public ID As Integer = 0
    Public Available As Boolean = True
    Public Archived As Boolean = False
    Public Name As String = ""
    Public Placed_By As String = ""
    Public OwnerID As String = ""
    Public Owner As String = ""
    Public Type As String = ""
    Public Container As String = ""

    Public Attributes As New Collection
    Public Country As String = ""
    Public State As String = ""

    Public Short_Description As String = ""
    Public Long_Description As String = ""

    Public Logs As New Collection
End Class

Public Class GPX_Wpt_GC_Atts
    Public ID As Integer = 0
    Public Attribute As String = ""
End Class

Public Class GPX_Wpt_GC_Logs
    Public ID As Long = 0
    Public Time As DateTime = #1/1/1800#
    Public Type As String = ""
    Public FinderID As String = ""
    Public Finder As String = ""
    Public TextEncoded As Boolean = False
    Public Text As String = ""
End Class

Public Class GPX_Wpt_GSK
    Public UserFlag As Boolean = False
    Public Lock As Boolean = False
    Public DNF As Boolean = False
    Public DNFDate As DateTime
    Public Watch As Boolean = False
    Public UserData As String = ""

    Public UserFound As DateTime
    Public _Flg_UserFound As Boolean = False
    Public FirstToFind As Boolean = False

    Public LatBeforeCorrect As String = ""
    Public LonBeforeCorrect As String = ""
    Public StateBeforeCorrect As String = ""

    Public User2 As String = ""
    Public Parent As String = ""
    Public County As String = ""
    Public Child_ByGSAK As Boolean = False
    Public Child_Flag As Boolean = False
End Class
