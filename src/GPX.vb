' Holds a waypoint collection, a timestamp taken at creation, and latitude/longitude limits that
' start beyond any valid degree value.
Imports Microsoft.VisualBasic.Information
Public Class GPX
    Public WPT As New Collection
    Public MinLat As Decimal = 361
    Public MaxLat As Decimal = -361
    Public MinLon As Decimal = 361
    Public MaxLon As Decimal = -361
    Public Time As DateTime = Microsoft.VisualBasic.Now()

End Class
