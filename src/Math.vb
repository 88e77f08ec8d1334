Imports System.Math

Module Math
    ''' <summary>
    ''' One metre is 39.37 inches, so this is survey feet per metre: 39.37 / 12 = 3.2808333.
    ''' </summary>
    Public Const SURVEY_FEET As Double = 39.37 / 12     'Survey feet is the U.S. standard

    ''' <summary>
    '''     Encode a DMS coordinate value to a Double
    '''     representation.
    ''' </summary>
    ''' <param name="Degrees"></param>
    ''' <param name="Minutes"></param>
    ''' <param name="Seconds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDecimalDegrees(ByVal Degrees As Double, Optional ByVal Minutes As Double = 0, Optional ByVal Seconds As Double = 0) As Double
        ' Minutes and seconds are always added, so for a negative Degrees pass them negative too:
        ' (-77, 30) gives -76.5.
        Return Degrees + (Minutes / 60) + (Seconds / 3600)
    End Function

    ''' <summary>
    '''     Returns new coordinates computed from an origin
    '''     and an bearing &amp; distance.  Uses Vincenty's
    '''     Iterative Method, giving a result accurate to the
    '''     millimeter for all [valid] locations between 85
    '''     deg. N &amp; S.  Computes result to an accuracy
    '''     of 1 x 10^-12 radians (approximately .11 millimeters)
    ''' </summary>
    ''' <param name="Bearing">
    '''     Bearing to destination from orgin in decimal
    '''     degrees.
    ''' </param>
    ''' <param name="Distance">
    '''     Distance from origin to destination in units of
    '''     measure expected for the shape and size of WGS84
    '''     (metres, usually)
    ''' </param>
    ''' <param name="Lat">
    '''     Latitude of origin in decimal degrees (North
    '''     positive)
    ''' </param>
    ''' <param name="Lon">
    '''     Longitude of origin in decimal degrees (West
    '''     negative)
    ''' </param>
    ''' <returns>
    '''     Returns array of Decimal of 2 values:
    '''     LAT and LON in decimal degrees.
    ''' </returns>
    ''' <remarks></remarks>
    Public Function GetCoordsFromBrgDist(ByVal Bearing As Double, ByVal Distance As Double, ByVal Lat As Double, ByVal Lon As Double) As Decimal()
        Dim inDistance As Decimal = Distance
        Dim inBearing As Decimal = DegToRad(Bearing)

        Dim outLatB As Decimal

        Dim sinAzim, cosAzim, A, B, C, D, e, f As Decimal
        Dim g, i, J, k, L, M, n As Decimal
        Dim t, u, v, w, x As Decimal
        Dim dLon, revAzim As Decimal

        '/*
        ' Derive sine and cosine of the bearing (azimuth) because it's handy --
        '*/
        sinAzim = Sin(inBearing)
        cosAzim = Cos(inBearing)

        '/*
        ' For a series of points on a geodesic, let latitude be expressed as the goedetic
        ' latitude phi on the spheroid, longitude as the geocentric longitude lambda.  The
        ' reduced (or parametric) latitude U is more handy:
        '*/
        g = 0.9966471893352524 * Tan(DegToRad(Lat))  'tan(U)
        t = 1.0 / Sqrt(1.0 + (g ^ 2))        'cos(U)
        u = g * t                            'sin(U)
        A = Atan2(g, cosAzim)
        v = t * sinAzim
        B = 1.0 - (v ^ 2)

        '/*
        ' These are the series approximations to the true solution (accurate to 200 m in 20 Mm
        ' for some paths close to the equator) --
        '*/
        w = B * (40680631590769 - (6356752.314 ^ 2)) / (6356752.314 ^ 2)    'Ellipsoid parameters are those of WGS84 (metres)
        C = 1 + ((w / 16384) * (4096 + (w * (-768 + (w * (320 - (175 * w)))))))
        D = (w / 1024) * (256 + (w * (-128 + (w * (74 - (47 * w))))))

        'First guess at sigma
        J = inDistance / (6356752.3142D * C)
        ' Seeding the previous sigma with 2π makes the loop below run at least once for any
        ' ordinary distance.
        k = 2 * PI

        Do Until Abs(J - k) <= 1.0E-12 ' Until the difference between two successive values of sigma is at most 1.0E-12
            ' L is cos(2σm), where 2σm = 2σ1 + σ; A holds σ1 and J holds σ.
            L = Cos(2 * A + J)
            n = Sin(J)
            M = Cos(J)
            ' x is Vincenty's Δσ correction; each pass rebuilds sigma from the first guess plus
            ' this term.
            x = D * n * (L + ((D / 4) * ((M * (-1 + (2 * L * L))) - ((D / 6) * L * (-3 + (4 * n * n)) * (-3 + (4 * L * L))))))
            k = J
            J = (inDistance / (6356752.3142D * C)) + x
        Loop

        ' e is reused by the latitude and reverse-azimuth formulas below, so it must follow the
        ' loop's final sigma.
        e = (u * n) - (t * M * cosAzim)

        '/*
        ' Find latitude and longitude of destination point
        '*/
        outLatB = Atan2((u * M) + (t * n * cosAzim), 0.9966471893352524 * Sqrt((v ^ 2) + (e ^ 2)))
        f = Atan2(n * sinAzim, (t * M) - (u * n * cosAzim))
        ' i is Vincenty's C term, which depends only on B, the square of the cosine of the
        ' equatorial azimuth.
        i = 0.0002095506665467175D * B * (4 + (0.00335281066474748D * (4 - (3 * B))))
        dLon = f - ((1 - i) * 0.00335281066474748D * v * (J + (i * n * (L + (i * M * (-1 + (2.0 * (L ^ 2))))))))
        revAzim = Atan2(v, -e)

        Dim arB As Decimal() = New Decimal(1) {}

        arB(0) = RadToDeg(outLatB)
        ' The longitude offset is added without wrapping, so 179.9 plus a 0.2 degree offset
        ' returns 180.1.
        arB(1) = Lon + RadToDeg(dLon)

        Return arB
    End Function

    Public Function DegToRad(ByVal inDegrees As Decimal) As Decimal
        Return inDegrees * PI / 180
    End Function

    Public Function RadToDeg(ByVal inRadians As Decimal) As Decimal
        Return inRadians * 180 / PI
    End Function

    Public Function IsDifferenceNoticable(ByVal inDegrees1 As Decimal, ByVal inDegrees2 As Decimal) As Boolean
        Dim differenceDegrees As Decimal = Abs(Abs(inDegrees1) - Abs(inDegrees2))
        ' Signs are dropped before comparing, so 10 and -10 count as equal; 0.000001 degree is
        ' about 0.11 m of latitude.
        If differenceDegrees >= 0.000001 Then Return True
        Return False
    End Function

End Module
