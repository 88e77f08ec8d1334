Imports System.IO
Imports System.Text.RegularExpressions

<Collection("Program")>
Public Class SheetTests
    ''' <summary>
    ''' Each row gets a leading space and the PID, and ends with LF.
    ''' </summary>
    Private Shared Function L(ByVal pid As String, ParamArray rows() As String) As String
        Return String.Concat(rows.Select(Function(r) " " & pid & r & vbLf))
    End Function

    ''' <summary>
    ''' The widths 9 and 17 put the date, condition and agency into the fixed columns the parser
    ''' cuts.
    ''' </summary>
    Private Shared Function H(ByVal dt As String, ByVal cond As String, ByVal by As String) As String
        Return "  HISTORY     - " & dt.PadRight(9) & cond.PadRight(17) & by
    End Function

    ' A station with a reference box, one with recoveries under the initials ABC, one destroyed.
    Private Shared ReadOnly Sheets As String =
        L("KK1259", "  DESIGNATION -  B 391", "  STATE/COUNTY-  WI/MILWAUKEE", "  USGS QUAD   -  MILWAUKEE (1994)",
          "* NAD 83(1991)-  43 02 25.     (N)    087 54 45.     (W)     SCALED",
          "* NAVD 88     -      193.634 (meters)      635.28  (feet) ADJUSTED",
          "| KK1260 B 391 RM 1                            10.190 METERS 07543     |",
          "| KK1261 MILWAUKEE CITY HALL SPIRE             APPROX. 2.4 KM 1354512.3 |",
          "| KK1262 TANK                                  100.00 FEET 1800000.0   |",
          "|        NO PID MARK                            5.000 METERS 0900000.0  |",
          "_MARKER: DB = BENCH MARK DISK", "_STABILITY: C = MAY HOLD, BUT OF TYPE COMMONLY SUBJECT TO", "+STABILITY: SURFACE MOTION",
          H("1973", "MONUMENTED", "NGS"), "'DESCRIBED BY NATIONAL GEODETIC SURVEY 1973", "'IN MILWAUKEE.") &
        L("AB1234", "  DESIGNATION -  MINE", "* NAD 83(1986)-  40 30 00.     (S)    075 15 00.     (E)     HD_HELD1",
          H("1950", "MONUMENTED", "CGS"), H("1985", "NOT FOUND", "GEOCAC"), H("1990", "NOT FOUND", "NGS"), H("20090620", "GOOD", "GEOCAC"),
          "'RECOVERY NOTE BY GEOCACHING 1985 (ABC)", "'NOT THERE.", "'RECOVERY NOTE BY GEOCACHING 2009 (ABC)", "'FOUND IT.") &
        L("DE0001", "  DESIGNATION -  GONE", H("1930", "MONUMENTED", "CGS"), H("1960", "GOOD", "GEOCAC"), H("1999", "DESTROYED", "USPSQD"),
          "'RECOVERY NOTE BY GEOCACHING 1960 (ABC)", "'SEEN.")

    ''' <summary>
    ''' Runs the found records and the sheets steps with the given settings, then puts the settings
    ''' and the settings window back. Returns the last found line shown.
    ''' </summary>
    Private Shared Function Run(ByVal settings As Action, Optional ByVal found As String = "", Optional ByVal extra As String = "") As String
        ' The long description template is a file, which tests the file-name form of
        ' GetTemplateText.
        Dim data As String = Path.Combine(Path.GetTempPath(), "sheets.txt"), template As String = Path.Combine(Path.GetTempPath(), "long.txt")
        File.WriteAllText(data, Sheets & extra)
        File.WriteAllText(template, "%%pid%% %%quadname%%")
        Dim foundLine As String = ""
        Try
            OnUi(Sub()
                     FormSettings.txbFilSht_DescriptionText.Text = "%%desig%% in %%county%%"
                     FormSettings.txbFilLng_DescriptionText.Text = template
                 End Sub)
            settings()
            ' Found records are parsed first, because the sheet parser reads PID_Found.
            Call New PrcParseFound(found).Execute()
            Dim p As New PrcParseSheets(data)
            ' Only the last found line raised is kept.
            AddHandler p.RunProgress, Sub(ByRef s As StatusUpdateArgs) If s.updFoundText Then foundLine = s.FoundLine
            p.Execute()
        Finally
            ' The settings are restored from disk and the window reloaded even when parsing
            ' throws.
            NGSGPX.My.MySettings.Default.Reload()
            OnUi(Sub() FormSettings.LoadSettings())
        End Try
        Return foundLine
    End Function

    <Fact>
    Public Sub ExecuteTurnsEachSheetIntoAWaypoint()
        Run(Sub()
                With NGSGPX.My.MySettings.Default
                    .outURLId = 2 : .inTransNonPub = True : .outUseLogs = True : .outLogDestroyed = True : .outDesMarkFound = True
                    .outUseOldAssignment = True : .outAltInU2 = True : .outAltInFeet = True : .outUseTypeIcon = True : .outCountyInCountry = True
                End With
            End Sub)
        Dim all As List(Of GPX_Waypoint) = GPXMain.WPT.Cast(Of GPX_Waypoint).ToList()
        ' Waypoints keep the order of the sheets in the file.
        Assert.Equal({"KK1259", "AB1234", "DE0001"}, all.Select(Function(x) x.Name))
        Dim w As GPX_Waypoint = all(0), t As GPX_Token = w.int_Token
        ' 43°02'25" N is 43.040278, 87°54'45" W is -87.9125, 40°30' S is -40.5 and 75°15' E is
        ' 75.25.
        Assert.Equal({43.040278, -87.9125, 193.634, -40.5, 75.25}, {w.Lat, w.Lon, w.Ele, all(1).Lat, all(1).Lon}.Select(Function(x) System.Math.Round(CDbl(x), 6)))
        ' vac is Adjusted because ADJUSTED is the first name in the source list.
        Assert.Equal({"Scaled", "Adjusted", "HH_GPS"}, {t.hac.ToString, t.vac.ToString, all(1).int_Token.hac.ToString})
        Assert.Equal({"B 391", "WI", "MILWAUKEE", "MILWAUKEE", "1994", "C = MAY HOLD, BUT OF TYPE COMMONLY SUBJECT TO SURFACE MOTION"},
                     {w.Desc, t.State, t.County, t.QuadName, t.QuadYear, t.MarkStab})
        ' The year-only MONUMENTED date 1973 parses as 1 January 1973.
        Assert.Equal(#1/1/1973#, w.Time)
        Assert.Equal({"NGS", "http://www.geocaching.com/mark/details.aspx?PID=KK1259", "B 391 in MILWAUKEE", "KK1259 MILWAUKEE"},
                     {w.EXTGround.Owner, w.URL, w.EXTGround.Short_Description, w.EXTGround.Long_Description})
        ' With the old assignment, User2 holds the height in feet, Type holds the MARKER value and
        ' Country holds the county.
        Assert.Equal({"635.281", "DB = BENCH MARK DISK", "MILWAUKEE"}, {w.EXTGsak.User2, w.Type, w.EXTGround.Country})

        Dim gone As GPX_Waypoint = all(2)
        ' DE0001's log types follow its records: MONUMENTED, GOOD, DESTROYED.
        Assert.Equal({"Enable Listing", "Found it", "Archive"}, gone.EXTGround.Logs.Cast(Of GPX_Wpt_GC_Logs).Select(Function(x) x.Type))
        Assert.True(gone.EXTGround.Archived AndAlso Not gone.EXTGround.Available AndAlso gone.EXTGsak._Flg_UserFound)
        ' outDesMarkFound makes the 1999 destroyed date replace the 1960 own find.
        Assert.Equal(#1/1/1999#, gone.EXTGsak.UserFound)

        ' Every station and child must lie inside the bounds grown while parsing.
        For Each x As GPX_Waypoint In all.Concat(w.int_Childs.Cast(Of GPX_Waypoint))
            Assert.InRange(x.Lat, GPXMain.MinLat, GPXMain.MaxLat)
            Assert.InRange(x.Lon, GPXMain.MinLon, GPXMain.MaxLon)
        Next
    End Sub

    <Fact>
    Public Sub FoundRecordsAndNonPublishableSheetsAreLeftOutOnRequest()
        Dim records As String = "KK1259" & vbTab & "2009-06-20" & vbTab & "found" & vbNewLine & "AB1234" & vbTab & "2009-06-21" & vbTab & "notfound" &
            vbNewLine & "DE0001" & vbTab & "2009-06-22" & vbTab & "destroyed"
        Dim nonPub As String = L("XY0001", "  DESIGNATION -  HIDDEN", " *** THIS STATION IS NON-PUBLISHABLE ***")
        For Each leaveOut As Boolean In {False, True}
            Dim line As String = Run(Sub()
                                         With NGSGPX.My.MySettings.Default
                                             ' When leaveOut is true, the three ignore flags drop
                                             ' the found stations and inTransNonPub keeps XY0001.
                                             ' When it is false, everything but the
                                             ' non-publishable sheet is kept.
                                             .outIgnFounds = leaveOut : .outIgnNotFounds = leaveOut : .outIgnDestroyed = leaveOut : .inTransNonPub = leaveOut
                                         End With
                                     End Sub, records, nonPub)
            If leaveOut Then
                Assert.Equal({"XY0001"}, GPXMain.WPT.Cast(Of GPX_Waypoint).Select(Function(x) x.Name))
            Else
                ' Only the non-publishable sheet is left out; the destroyed station stays and is counted.
                Assert.Equal({"KK1259", "AB1234", "DE0001"}, GPXMain.WPT.Cast(Of GPX_Waypoint).Select(Function(x) x.Name))
                ' Each station has one found record, so the found, not-found and destroyed counts
                ' each read 1.
                Assert.Equal({"1", "1", "1"}, Regex.Matches(line, "\\b (\d+)").Cast(Of Match).Select(Function(m) m.Groups(1).Value))
                Dim fnd As GPX_Wpt_GSK = GPXMain.WPT("KK1259").EXTGsak, dnf As GPX_Wpt_GSK = GPXMain.WPT("AB1234").EXTGsak
                Assert.True(fnd._Flg_UserFound AndAlso dnf.DNF)
                Assert.Equal({#6/20/2009#, #6/21/2009#}, {fnd.UserFound, dnf.DNFDate})
            End If
        Next
    End Sub

    <Fact>
    Public Sub LogPageLinksWithNoDateOrNoStatusLineAreSkipped()
        Dim link As String = "<a href=""http://www.geocaching.com/mark/details.aspx?PID=KK1259"">"
        Dim dated As String = "<td class=""strong"" height=16>2009-06-20</td>" & vbTab & "<td>"
        ' A link with no line before it, dated links with no status line before them and a link
        ' past column 78 with no date cell, each before a whole record.
        For Each bad As String In {link, dated & New String(" "c, 40) & link, dated & vbNewLine & link, New String(" "c, 80) & link}
            ' Each bad link comes before a whole record, and exactly one KK1259 entry must result,
            ' marked found.
            Call New PrcParseFound(bad & vbNewLine & "<td>Found it</td>" & vbNewLine & dated & vbNewLine & link).Execute()
            Assert.Equal({"KK1259"}, PID_Found.Cast(Of FoundPID).Select(Function(f) f.PID))
            Assert.True(CType(PID_Found("KK1259"), FoundPID).Found)
        Next
    End Sub

    <Fact>
    Public Sub ReferenceRowsWithPidDistanceAndAzimuthBecomeChildren()
        For Each approx As Boolean In {False, True}
            ' With approx off, the APPROX. row KK1261 is left out. The row with no PID never
            ' becomes a child.
            Run(Sub() NGSGPX.My.MySettings.Default.outUseReferenceApprox = approx)
            Dim w As GPX_Waypoint = GPXMain.WPT("KK1259")
            Dim kids As List(Of GPX_Waypoint) = w.int_Childs.Cast(Of GPX_Waypoint).ToList()
            Assert.Equal(If(approx, {"KK1260", "KK1261", "KK1262"}, {"KK1260", "KK1262"}), kids.Select(Function(x) x.Name))
            ' Azimuth dddmmss.s (cut short) and distance in metres, feet or km.
            Dim expect As New Dictionary(Of String, Double()) From {{"KK1260", {75 + 43 / 60, 10.19}},
                {"KK1261", {135 + 45 / 60 + 12.3 / 3600, 2400}}, {"KK1262", {180, 100 / NGSGPX.Math.SURVEY_FEET}}}
            For Each c As GPX_Waypoint In kids
                Dim pos() As Decimal = NGSGPX.Math.GetCoordsFromBrgDist(expect(c.Name)(0), expect(c.Name)(1), w.Lat, w.Lon)
                ' The same function with the same inputs must give exactly the child's position.
                Assert.Equal({pos(0), pos(1)}, {c.Lat, c.Lon})
                Assert.True(c.EXTGsak.Child_Flag AndAlso c.EXTGsak.Parent = "KK1259")
            Next
        Next
    End Sub

    <Fact>
    Public Sub RecoveriesUnderYourInitialsAreYoursAndFirstToFindFollowsANotFound()
        For Each mine As Boolean In {False, True}
            Run(Sub()
                    With NGSGPX.My.MySettings.Default
                        ' The lower-case "abc" still matches "(ABC)", because the parser
                        ' upper-cases the initials.
                        .pgmNGSInitials = mine : .pgmNGSUserInitials = "abc" : .pgmGCUserName = "me" : .pgmGCUserID = 42
                        .inMarkFTF = True : .outUseLogs = True : .inTransNonPub = True : .outLogDestroyed = False
                    End With
                End Sub)
            Dim ab As GPX_Waypoint = GPXMain.WPT("AB1234"), de As GPX_Waypoint = GPXMain.WPT("DE0001")
            ' DE0001 is found but not first to find, because its GOOD record follows MONUMENTED
            ' rather than NOT FOUND.
            Assert.Equal({mine, mine, mine, mine, False}, {ab.EXTGsak._Flg_UserFound, ab.EXTGsak.FirstToFind, ab.EXTGsak.DNF, de.EXTGsak._Flg_UserFound, de.EXTGsak.FirstToFind})
            ' The 1990 NOT FOUND by NGS has no 1990 note, so it keeps the agency as finder.
            Assert.Equal(If(mine, {"CGS", "me", "NGS", "me"}, {"CGS", "GEOCAC", "NGS", "GEOCAC"}), ab.EXTGround.Logs.Cast(Of GPX_Wpt_GC_Logs).Select(Function(x) x.Finder))
            If mine Then
                ' The year-only 1985 gives a DNF date of 1 January. DE0001 keeps its 1960 find
                ' because outLogDestroyed is off.
                Assert.Equal({#6/20/2009#, #1/1/1985#, #1/1/1960#}, {ab.EXTGsak.UserFound, ab.EXTGsak.DNFDate, de.EXTGsak.UserFound})
                ' The 2009 GOOD record's log carries the user id and its note's text.
                Assert.Equal({"42", "FOUND IT."}, {ab.EXTGround.Logs(4).FinderID, ab.EXTGround.Logs(4).Text})
            End If
        Next
    End Sub
End Class
