Imports System.Globalization
Imports System.Text.RegularExpressions

Partial Public Class PrcParseSheets

    ''' <summary>
    ''' Turns the lines of one datasheet into one waypoint in GPXMain.WPT, keyed by its PID. Each line
    ''' holds the PID at columns 0-5, a flag character at column 6 and the text from column 7; label
    ''' lines have their dash at column 20.
    ''' </summary>
    Private Sub ProcessFoundSheet(ByVal lines() As String, ByVal dtUpdate As Date)
        ' Invariant culture makes "193.634" and "25." parse with a dot whatever the machine's
        ' locale, and the same holds for every parse below that is given inv.
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        Dim wpt As New GPX_Waypoint, tok As GPX_Token = wpt.int_Token
        ' recs and descs are 1-based Collections. Each item's key is its position as a string, so
        ' idxDesc and idxRecord can hold keys into each other. d starts as a HistoryDesc that is
        ' never added, so text before any header line goes nowhere lasting. desRec ends as the
        ' last DESTROYED record met.
        Dim recs As New Collection, descs As New Collection, d As New HistoryDesc, desRec As HistoryRecord = Nothing
        ' The vertical sources in the order of GPX_Token.VerAccuracy, after None.
        Dim vacNames() As String = {"ADJUSTED", "ADJ UNCH", "POSTED", "READJUST", "N HEIGHT", "RESET", "COMPUTED", "LEVELING", _
            "H LEVEL", "GPS OBS", "VERT ANG", "SCALED", "U HEIGHT", "VERTCON", "GPSCON LV"}

        ' outURL is the custom template. outURLId 1 or 2 swaps in a program template, and any
        ' other id keeps the custom one. The same template later fills both the station's URL and
        ' each child's URL.
        Dim url As String = My.Settings.outURL
        Select Case My.Settings.outURLId
            Case 1 : url = My.Settings.pgmURL_NGS
            Case 2 : url = My.Settings.pgmURL_GC
        End Select

        wpt.Name = currentPID
        ' The datasheet file's update date is only a fallback; a MONUMENTED record with a known
        ' date replaces it after the loop.
        wpt.Time = dtUpdate
        wpt.URLName = "Benchmark"
        wpt.Sym = "Benchmark"
        wpt.Type = "Benchmark"
        wpt.EXTGround.ID = GenerateLogID(currentPID)
        ' The raw sheet is kept joined by CRLF and is later searched for NON-PUBLISHABLE.
        tok.FullSheet = String.Join(vbCrLf, lines)

        For i As Integer = 0 To lines.Length - 1
            ' currentPIDLine tracks the index of the line being parsed.
            currentPIDLine = i
            ' Padding to 80 keeps the fixed-column Substring calls below (up to columns 20, 31 and
            ' 48) inside the string for short lines; longer lines keep their length.
            Dim aLine As String = lines(i).PadRight(80)
            Dim txt As String = aLine.Substring(7).Trim

            ' The flag picks the kind of line: * for position and height, _ and + for mark
            ' details, ' for notes, | for the reference box, and blank for labelled lines. Any
            ' other flag is ignored.
            Select Case aLine.Substring(6, 1)
                Case "*"
                    ' Position and height lines.
                    Dim m As Match = _regexCords.Match(aLine)
                    ' The coordinate pattern is tried first; the height pattern is tried only when
                    ' it fails.
                    If m.Success Then
                        wpt.Lat = GetDegrees(m, "lat")
                        wpt.Lon = GetDegrees(m, "lon")
                        ' Only these coordinate types set hac. Any other type leaves hac as it
                        ' was.
                        Select Case m.Groups("cordtype").Value.Trim
                            Case "ADJUSTED" : tok.hac = GPX_Token.HorAccuracy.Adjusted
                            Case "SCALED" : tok.hac = GPX_Token.HorAccuracy.Scaled
                            Case "HD_HELD1", "HD_HELD2" : tok.hac = GPX_Token.HorAccuracy.HH_GPS
                        End Select
                    Else
                        m = _regexEle.Match(aLine)
                        If m.Success Then
                            wpt.Ele = Decimal.Parse(m.Groups("meterheight").Value, inv)
                            ' The index is one past the position in vacNames. ADJUSTED gives 0+1 =
                            ' 1, and an unknown source gives -1+1 = 0, which is None.
                            tok.vac = Array.IndexOf(vacNames, m.Groups("meteracc").Value.Trim) + 1
                        End If
                    End If

                Case "_", "+"
                    ' Mark details; a "+" line continues the "_" line of the same label.
                    Dim p As Integer = txt.IndexOf(":")
                    ' p > 0 needs a label before the colon, so a line with no colon or a leading
                    ' colon is skipped.
                    If p > 0 Then
                        Dim value As String = txt.Substring(p + 1).Trim
                        ' A "+" line repeats its label, so AddText joins it to the "_" value with
                        ' a space: "...SUBJECT TO" and "SURFACE MOTION" become one sentence.
                        Select Case txt.Substring(0, p).Trim
                            Case "U.S. NATIONAL GRID SPATIAL ADDRESS" : AddText(tok.MarkGrid, value)
                            Case "MARKER" : AddText(tok.MarkType, value)
                            Case "SETTING" : AddText(tok.MarkSet, value)
                            Case "SP_SET" : AddText(tok.MarkSpSet, value)
                            Case "STAMPING" : AddText(tok.MarkStamp, value)
                            Case "MARK LOGO" : AddText(tok.MarkLogo, value)
                            Case "PROJECTION" : AddText(tok.MarkProj, value)
                            Case "MAGNETIC" : AddText(tok.MarkMag, value)
                            Case "STABILITY" : AddText(tok.MarkStab, value)
                            Case "SATELLITE" : AddText(tok.MarkSat, value)
                            Case "ROD/PIPE-DEPTH" : AddText(tok.MarkRDepth, value)
                            Case "SLEEVE-DEPTH" : AddText(tok.MarkSDepth, value)
                        End Select
                    End If

                Case "'"
                    ' Description and recovery notes, each starting with its own header line.
                    Dim h As Match = Regex.Match(txt, "^(DESCRIBED BY|RECOVERY NOTE BY) .*?(?: (?<y>[0-9]{4}|UNK))?(?: \(\w+\))?$")
                    ' The lazy .*? lets the optional year and the "(initials)" tail be captured.
                    ' "RECOVERY NOTE BY GEOCACHING 1985 (ABC)" gives y = 1985.
                    If h.Success Then
                        d = New HistoryDesc
                        ' A year of UNK, or no year at all, leaves y non-numeric, so DateUnk is
                        ' set and DescYear keeps its default.
                        d.DateUnk = Not IsNumeric(h.Groups("y").Value)
                        If Not d.DateUnk Then d.DescYear = CInt(h.Groups("y").Value)
                        ' Both the pgmNGSInitials switch and a header ending in the user's
                        ' upper-cased initials are needed. The setting "abc" matches "(ABC)".
                        d.DescMe = My.Settings.pgmNGSInitials AndAlso txt.EndsWith("(" & My.Settings.pgmNGSUserInitials.Trim.ToUpper & ")")
                        descs.Add(d, CStr(descs.Count + 1))

                        ' A note belongs to the first history record of its year not taken yet.
                        For k As Integer = 1 To recs.Count
                            Dim r As HistoryRecord = recs(k)
                            ' Records must already be in recs, so history lines have to come
                            ' before the notes. With records 1950, 1985, 1990 and 2009, the notes
                            ' of 1985 and 2009 link to records 2 and 4, and record 3 keeps no
                            ' note.
                            If r.idxDesc = "" AndAlso r.GetYear = d.DescYear Then
                                ' descs.Count is the key just given to d, and k is the record's
                                ' key, so the two objects point at each other.
                                r.idxDesc = CStr(descs.Count)
                                d.idxRecord = CStr(k)
                                Exit For
                            End If
                        Next
                        ' Each header opens a new paragraph in FindDesc. The first one leaves
                        ' FindDesc starting with a CRLF, because AddText takes the whole value
                        ' when the field is empty.
                        AddText(tok.FindDesc, vbCrLf & txt, vbCrLf)
                    Else
                        ' Body lines join the current note's text with spaces, and FindDesc line
                        ' by line.
                        AddText(d.DescText, txt)
                        AddText(tok.FindDesc, txt, vbCrLf)
                    End If

                Case "|"
                    ' The reference box; rows with a PID, a distance and an azimuth become children.
                    AddText(tok.ReferenceBox, aLine.Substring(6).TrimEnd, vbCrLf)
                    ' A row needs a two-letter, four-digit PID to match. A row such as "NO PID
                    ' MARK" only reaches ReferenceBox.
                    Dim b As Match = Regex.Match(aLine.Substring(6).TrimEnd, _
                        "^\| (?<pid>[A-Z]{2}[0-9]{4}) +(?<obj>.+?) +(?<apx>APPROX\. +)?(?<dist>[0-9.]+) (?<unit>METERS|FEET|KM) +(?<az>[0-9.]+) *\|$")
                    ' APPROX. rows become children only when outUseReferenceApprox is also on.
                    If My.Settings.outUseReference AndAlso b.Success AndAlso (b.Groups("apx").Value = "" OrElse My.Settings.outUseReferenceApprox) Then
                        Dim dist As Double = Double.Parse(b.Groups("dist").Value, inv)
                        ' Feet are divided by SURVEY_FEET, so 100 FEET becomes 100/SURVEY_FEET
                        ' metres. KM is multiplied, so 2.4 KM becomes 2400 m.
                        If b.Groups("unit").Value = "FEET" Then dist /= Math.SURVEY_FEET
                        If b.Groups("unit").Value = "KM" Then dist *= 1000
                        ' The azimuth is dddmmss.s, cut short after the last digit known.
                        Dim az As String = b.Groups("az").Value.PadRight(7, "0"c)
                        ' The child is placed from the parent's Lat and Lon, so the "*" position
                        ' line must come before the box in the sheet.
                        Dim pos() As Decimal = Math.GetCoordsFromBrgDist(Math.GetDecimalDegrees(CDbl(az.Substring(0, 3)), CDbl(az.Substring(3, 2)), _
                            Double.Parse(az.Substring(5), inv)), dist, wpt.Lat, wpt.Lon)

                        Dim child As New GPX_Waypoint
                        child.Name = b.Groups("pid").Value
                        child.Desc = b.Groups("obj").Value
                        child.Lat = pos(0)
                        child.Lon = pos(1)
                        child.Sym = "Reference Point"
                        child.Type = "Reference Point"
                        child.EXTGsak.Parent = currentPID
                        child.EXTGsak.Child_Flag = True
                        child.URL = ReplaceTokens(url, child)
                        ' Children are keyed by PID. A PID repeated within one box makes
                        ' Collection.Add throw an ArgumentException.
                        wpt.int_Childs.Add(child, child.Name)
                    End If

                Case " "
                    ' Only lines with the dash at column 20 are labelled lines. The label is
                    ' columns 8-19, trimmed.
                    If aLine.Substring(20, 1) = "-" Then
                        Dim value As String = aLine.Substring(21).Trim
                        Select Case aLine.Substring(8, 12).Trim
                            Case "DESIGNATION"
                                wpt.Desc = value
                            Case "STATE/COUNTY"
                                ' "WI/MILWAUKEE" gives WI and MILWAUKEE. Without a slash, IndexOf
                                ' returns -1, so State and County both become the whole value.
                                tok.State = value.Split("/"c)(0)
                                tok.County = value.Substring(value.IndexOf("/") + 1)
                                wpt.EXTGround.State = tok.State
                            Case "COUNTRY"
                                wpt.EXTGround.Country = value
                            Case "USGS QUAD"
                                ' "MILWAUKEE (1994)" gives the name MILWAUKEE and the year 1994.
                                ' With no parentheses, the year is empty.
                                Dim q As Match = Regex.Match(value, "^(.*?)\s*(?:\((.*)\))?$")
                                tok.QuadName = q.Groups(1).Value
                                tok.QuadYear = q.Groups(2).Value
                            Case "HISTORY"
                                ' Date, condition and agency sit in fixed columns.
                                AddText(tok.FindHist, aLine.Substring(22).TrimEnd, vbCrLf)
                                Dim hd As String = aLine.Substring(22, 9).Trim, dt As Date
                                ' The row whose date column reads "Date" is the table heading and
                                ' makes no record.
                                If hd <> "Date" Then
                                    Dim r As New HistoryRecord
                                    ' "1973" parses as 1 January 1973 and "20090620" as 20 June
                                    ' 2009. Any other text sets OrigUnknown and leaves HisDate at
                                    ' its default.
                                    r.OrigUnknown = Not Date.TryParseExact(hd, New String() {"yyyyMMdd", "yyyyMM", "yyyy"}, inv, DateTimeStyles.None, dt)
                                    If Not r.OrigUnknown Then r.HisDate = dt
                                    r.HisWhom = aLine.Substring(48).Trim
                                    ' Conditions not listed here leave HistStatus at its default.
                                    Select Case aLine.Substring(31, 17).Trim
                                        Case "MONUMENTED" : r.HistStatus = HistoryRecord.HisStatus.Monumented
                                        Case "GOOD" : r.HistStatus = HistoryRecord.HisStatus.Good
                                        Case "POOR" : r.HistStatus = HistoryRecord.HisStatus.Poor
                                        Case "NOT FOUND", "MARK NOT FOUND" : r.HistStatus = HistoryRecord.HisStatus.NotFound
                                        Case "DESTROYED" : r.HistStatus = HistoryRecord.HisStatus.Destroyed : desRec = r
                                        Case "SEE DESCRIPTION" : r.HistStatus = HistoryRecord.HisStatus.SeeDescription
                                    End Select
                                    recs.Add(r, CStr(recs.Count + 1))
                                End If
                            Case Else
                                ' Base and reference flags such as "This is a Tidal Bench Mark."
                                If value.ToUpper.StartsWith("THIS IS") Then AddText(tok.OtherFlags, value, vbCrLf)
                        End Select
                    End If
            End Select
        Next

        ' Stations left out by the found records, or as non-publishable unless those are translated.
        Dim fp As New FoundPID
        If PID_Found.Contains(currentPID) Then fp = PID_Found(currentPID)
        ' Leaving here comes before any counter, WPT or bounds change, so a skipped sheet adds
        ' nothing to the output. The pattern also matches NONPUBLISHABLE in any case.
        If (fp.Found AndAlso My.Settings.outIgnFounds) OrElse (fp.DNF AndAlso My.Settings.outIgnNotFounds) OrElse _
            (fp.Destroyed AndAlso My.Settings.outIgnDestroyed) OrElse _
            (Not My.Settings.inTransNonPub AndAlso Regex.IsMatch(tok.FullSheet, "NON-?PUBLISHABLE", RegexOptions.IgnoreCase)) Then
            Exit Sub
        End If

        ' The owner stays pgmUnknownName unless some record is MONUMENTED.
        Dim owner As String = My.Settings.pgmUnknownName, n As Integer = 0
        Dim prevStatus As HistoryRecord.HisStatus = HistoryRecord.HisStatus.Unknown
        For Each r As HistoryRecord In recs
            n += 1
            ' A record without a linked note gets an empty HistoryDesc, so it counts as not the
            ' user's own and its log text is empty.
            d = If(r.idxDesc = "", New HistoryDesc, CType(descs(r.idxDesc), HistoryDesc))

            ' Records are read in sheet order, so the last MONUMENTED record sets the owner, and
            ' its date too when known.
            If r.HistStatus = HistoryRecord.HisStatus.Monumented Then
                owner = r.HisWhom
                If Not r.OrigUnknown Then wpt.Time = r.HisDate
            End If

            ' Own recoveries: the found or not-found date, and first to find after a not found.
            If d.DescMe AndAlso (r.HistStatus = HistoryRecord.HisStatus.Good OrElse r.HistStatus = HistoryRecord.HisStatus.Poor) Then
                wpt.EXTGsak.UserFound = r.HisDate
                wpt.EXTGsak._Flg_UserFound = True
                If My.Settings.inMarkFTF AndAlso prevStatus = HistoryRecord.HisStatus.NotFound Then wpt.EXTGsak.FirstToFind = True
            ElseIf d.DescMe AndAlso r.HistStatus = HistoryRecord.HisStatus.NotFound Then
                wpt.EXTGsak.DNF = True
                wpt.EXTGsak.DNFDate = r.HisDate
            End If

            If My.Settings.outUseLogs Then
                Dim lg As New GPX_Wpt_GC_Logs
                ' The station's number with two digits for the record, unique per log.
                lg.ID = CLng(GenerateLogID(currentPID)) * 100 + n
                lg.Time = r.HisDate
                lg.Type = GenerateLogType(r.HistStatus)
                lg.Finder = r.HisWhom
                ' The user's own records are logged under the configured geocaching name and id
                ' instead of the agency.
                If d.DescMe Then
                    lg.Finder = My.Settings.pgmGCUserName
                    lg.FinderID = My.Settings.pgmGCUserID
                End If
                lg.Text = d.DescText
                wpt.EXTGround.Logs.Add(lg)
            End If
            ' prevStatus is set after the checks, so the next record compares against this one.
            prevStatus = r.HistStatus
        Next
        wpt.EXTGround.Placed_By = owner
        wpt.EXTGround.Owner = owner

        ' A destroyed mark is archived only when logs and outLogDestroyed are both on.
        ' outDesMarkFound then moves UserFound to the destroyed date, replacing any earlier own
        ' find.
        If desRec IsNot Nothing AndAlso My.Settings.outUseLogs AndAlso My.Settings.outLogDestroyed Then
            wpt.EXTGround.Archived = True
            wpt.EXTGround.Available = False
            If My.Settings.outDesMarkFound Then
                wpt.EXTGsak.UserFound = desRec.HisDate
                wpt.EXTGsak._Flg_UserFound = True
            End If
        End If

        ' The found records; a destroyed record counts as not found.
        If fp.Found Then wpt.EXTGsak.UserFound = fp.date_Found : wpt.EXTGsak._Flg_UserFound = True : _numFound += 1
        ' Destroyed is checked after not found, so when both are set its date wins DNFDate.
        If fp.DNF Then wpt.EXTGsak.DNF = True : wpt.EXTGsak.DNFDate = fp.date_DNF : _numDNF += 1
        If fp.Destroyed Then wpt.EXTGsak.DNF = True : wpt.EXTGsak.DNFDate = fp.date_Destroyed : _numDestroyed += 1
        ' The counters add up over the sheets, so the status line shows running totals.
        If fp.Found OrElse fp.DNF OrElse fp.Destroyed Then
            Dim s As New StatusUpdateArgs
            s.updFormText = True
            s.updFoundText = True
            s.FoundLine = GetRTFText("Found: [b]" & _numFound & "[/b]   Not Found: [b]" & _numDNF & "[/b]   Destroyed: [b]" & _numDestroyed & "[/b]")
            ' The event is raised only while the status window is not aborting and allows updates.
            If Not frm_Status.Abort_Thread AndAlso frm_Status.Ok2Upd Then
                RaiseEvent RunProgress(s)
            End If
        End If

        If My.Settings.outUseOldAssignment Then
            ' "0.0##" keeps one to three decimals. 193.634 m times SURVEY_FEET gives "635.281"
            ' when feet are chosen.
            If My.Settings.outAltInU2 Then wpt.EXTGsak.User2 = If(My.Settings.outAltInFeet, wpt.Ele * Math.SURVEY_FEET, wpt.Ele).ToString("0.0##", inv)
            If My.Settings.outUseTypeIcon Then wpt.Type = tok.MarkType
            If My.Settings.outCountyInCountry Then wpt.EXTGround.Country = tok.County
        Else
            wpt.EXTGsak.County = tok.County
        End If

        ' The URL and descriptions are built last, so their tokens see every field set above.
        wpt.URL = ReplaceTokens(url, wpt)
        wpt.EXTGround.Short_Description = GetTemplateText(FormSettings.ShortText, wpt)
        wpt.EXTGround.Long_Description = GetTemplateText(FormSettings.LongText, wpt)

        ' A PID met again in the file replaces its earlier sheet.
        If GPXMain.WPT.Contains(currentPID) Then GPXMain.WPT.Remove(currentPID)
        ' Remove then Add puts a re-read PID at the end of WPT. Otherwise WPT keeps the file's
        ' order.
        GPXMain.WPT.Add(wpt, currentPID)
        ' The bounds take in the station and each of its children.
        GrowBounds(wpt)
        For Each child As GPX_Waypoint In wpt.int_Childs
            GrowBounds(child)
        Next
    End Sub

    ''' <summary>
    ''' Degrees of a _regexCords match for the prefix "lat" or "lon"; south and west are negative.
    ''' </summary>
    Private Function GetDegrees(ByVal m As Match, ByVal prefix As String) As Decimal
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        ' 087 54 45 W gives 87.9125, negated to -87.9125. 43 02 25 N gives about 43.040278.
        Dim deg As Decimal = Math.GetDecimalDegrees(Double.Parse(m.Groups(prefix & "deg").Value, inv), _
            Double.Parse(m.Groups(prefix & "min").Value, inv), Double.Parse(m.Groups(prefix & "sec").Value, inv))
        If m.Groups(prefix & "dir").Value = "S" OrElse m.Groups(prefix & "dir").Value = "W" Then deg = -deg
        Return deg
    End Function

    ''' <summary>
    ''' Appends value to field after sep, or sets it when the field is still empty.
    ''' </summary>
    Private Sub AddText(ByRef field As String, ByVal value As String, Optional ByVal sep As String = " ")
        ' An empty field takes the value alone, so no separator ever leads.
        field = If(field = "", value, field & sep & value)
    End Sub

    ''' <summary>
    ''' The template is its own text, or the name of a file holding it; the tokens are filled from w.
    ''' </summary>
    Private Function GetTemplateText(ByVal template As String, ByVal w As GPX_Waypoint) As String
        ' A template naming an existing file is replaced by that file's text; any other text is
        ' used as it is.
        If IO.File.Exists(template) Then template = IO.File.ReadAllText(template)
        Return ReplaceTokens(template, w)
    End Function

    ''' <summary>
    ''' The min and max values only ever move outward.
    ''' </summary>
    Private Sub GrowBounds(ByVal w As GPX_Waypoint)
        If w.Lat < GPXMain.MinLat Then GPXMain.MinLat = w.Lat
        If w.Lat > GPXMain.MaxLat Then GPXMain.MaxLat = w.Lat
        If w.Lon < GPXMain.MinLon Then GPXMain.MinLon = w.Lon
        If w.Lon > GPXMain.MaxLon Then GPXMain.MaxLon = w.Lon
    End Sub

End Class
