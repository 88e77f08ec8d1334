' Reads a sheet text file line by line and groups consecutive lines that start with the same
' six-character PID. Each finished group goes to ProcessFoundSheet together with the database
' date. Progress goes out through RunProgress on a 0 to 10000 scale, and frm_Status.Abort_Thread
' is checked after every line. After the whole file is read, UpdateChildren can reconcile each
' waypoint's child entries with the top-level GPXMain.WPT entries of the same name. RunFinished is
' raised only when no abort occurred. The shared currentPID holds the PID of the group being
' built, so Execute must finish a run before its value describes the last sheet.
Imports System.Text.RegularExpressions

Partial Public Class PrcParseSheets
    Public Event RunFinished(ByVal nextStep As Integer)
    Public Event RunProgress(ByRef Status As StatusUpdateArgs)
    Public Shared currentPID As String = "", currentPIDLine As Integer = 0

    Dim _ReadFile As String = "", _numFound As Integer = 0, _numDNF As Integer = 0, _numDestroyed As Integer = 0
    ''' <summary>
    ''' Both patterns are built once in the constructor and compiled for reuse across every call on
    ''' this instance.
    ''' </summary>
    Private _regexCords, _regexEle As Regex

    Public Sub New(ByVal inputFile As String)
        _ReadFile = inputFile

        Dim orig_cords, orig_ele As String

        ' Matches, for example, "45 30 12.34567 (N)  093 15 20.1 (W)  ADJUSTED": latitude degrees
        ' take exactly two digits, longitude degrees exactly three, seconds allow up to five
        ' decimals, and the trailing type takes uppercase letters, digits, underscores and spaces.
        orig_cords = "(?<latdeg>[0-9]{2})\s(?<latmin>[0-9]{2})\s(?<latsec>[0-9]{2}\.[0-9]{0,5})" & _
            "\s*\((?<latdir>N|S)\)\s+" & _
            "(?<londeg>[0-9]{3})\s(?<lonmin>[0-9]{2})\s(?<lonsec>[0-9]{2}\.[0-9]{0,5})" & _
            "\s*\((?<londir>W|E)\)\s+" & _
            "(?<cordtype>[A-Z_\s0-9]+)"

        _regexCords = New Regex(orig_cords, RegexOptions.Compiled Or RegexOptions.CultureInvariant)

        ' Expects a metre height of 1 to 5 digits with up to 3 decimals and a parenthesised tag,
        ' then a second number with a parenthesised tag, then an accuracy code.
        orig_ele = "\s+" & _
        "(?<meterheight>[0-9]{1,5}\.[0-9]{0,3})\s+\((?<metertag>.*?)\)" & _
        "\s+" & _
        "([0-9]{1,8}\.[0-9]{1,2})\s+\((.*?)\)" & _
        "\s+" & _
        "(?<meteracc>[0-9A-Z_\s]+)"

        ' With ExplicitCapture the unnamed groups around the second number and its tag are not
        ' captured, so only meterheight, metertag and meteracc are available from a match.
        _regexEle = New Regex(orig_ele, RegexOptions.ExplicitCapture Or RegexOptions.Compiled Or RegexOptions.CultureInvariant)

    End Sub

    Public Sub Execute()
        Dim s As New StatusUpdateArgs
        s.updFormText = True
        s.updHeadText = True
        s.updProsText = True
        s.TitleLine = "Reading File..."
        s.ProcessLine = {GetRTFText("Currently Processing PID:"), GetRTFText("Total Processed:")}
        s.Percentage = 0

        If Not frm_Status.Abort_Thread AndAlso frm_Status.Ok2Upd Then
            RaiseEvent RunProgress(s)
        End If

        ' Both lists and the current PID are cleared first so a second run does not add to, or
        ' continue, the results of the first.
        GPXMain.WPT.Clear()
        PID_Sheet.Clear()
        currentPID = ""

        ' TotalBytes and CurrentByte come from the underlying stream, so the percentage follows
        ' what the reader has buffered and can run ahead of the line being handled.
        Dim Reader As New System.IO.StreamReader(_ReadFile)

        Dim TotalBytes As Long = Reader.BaseStream.Length, CurrentByte As Long = Reader.BaseStream.Position
        Dim lastPID As String = ""
        ' The file's last write time is the default date; a type "1" header line can replace it
        ' when inUseDatabaseDate is set.
        Dim dtUpdate As Date = System.IO.File.GetLastWriteTime(_ReadFile)

        Dim lines(0) As String

        Dim firstLine As Boolean = True
        Dim aLine As String = Reader.ReadLine
        Do Until aLine Is Nothing
            ' Padding with 80 spaces lets Substring(0, 1), Substring(0, 6) and Substring(54) run
            ' on short or empty lines without going past the end of the string.
            aLine = aLine.Trim & "                                                                                "

            Dim lineType As String = aLine.Substring(0, 1)
            If lineType = "1" Then
                ' This should be the first Line        
                If My.Settings.inUseDatabaseDate Then
                    Date.TryParse(aLine.Substring(54), dtUpdate)
                End If
            ElseIf lineType = ">" Then

                ' Comment, skip
            Else

                ' Only lines whose first six characters match strPIDEx are kept; any other line
                ' inside a sheet is dropped.
                If Regex.Match(aLine.Substring(0, 6), strPIDEx).Success Then
                    Dim linePos As Integer = 0

                    ' A repeated PID appends: with three stored lines, linePos becomes 3 and ReDim
                    ' Preserve raises the upper bound to 3, giving four slots.
                    If currentPID = aLine.Substring(0, 6) Then
                        linePos = lines.Length
                        ReDim Preserve lines(linePos)
                    Else
                        ' A new PID closes the previous group; firstLine stops the empty starting
                        ' array from being sent before any PID line has been seen.
                        If Not firstLine Then
                            ProcessFoundSheet(lines, dtUpdate)
                        End If

                        currentPID = aLine.Substring(0, 6)

                        firstLine = False
                        ' linePos is still 0 here, so the array restarts as a single slot for the
                        ' new sheet.
                        ReDim lines(linePos)
                    End If

                    ' Trim removes the padding added above, so stored lines keep their original
                    ' length.
                    lines(linePos) = StripHTML(aLine.Trim)

                End If

            End If

            aLine = Reader.ReadLine

            CurrentByte = Reader.BaseStream.Position

            s = New StatusUpdateArgs

            ' The PID and station count text only refreshes when the PID changes; other updates
            ' carry just the percentage and title.
            If Not currentPID = lastPID Then
                lastPID = currentPID

                s.updFormText = True
                s.updProsText = True
                s.ProcessLine = {GetRTFText("Processing PID: [b]" & currentPID & "[/b]"), GetRTFText("Total Stations: [b]" & GPXMain.WPT.Count & "[/b]")}

            End If

            ' Scaled to hundredths of a percent, so halfway through a 2,000,000-byte file gives
            ' 5000.
            s.Percentage = (CurrentByte / TotalBytes) * 10000

            s.updHeadText = True
            s.TitleLine = "Reading File..."
            If Not frm_Status.Abort_Thread AndAlso frm_Status.Ok2Upd Then
                RaiseEvent RunProgress(s)
            End If

            ' On abort the partial results are cleared and the method returns without raising
            ' RunFinished.
            If frm_Status.Abort_Thread Then
                PID_Found.Clear()
                GPXMain.WPT.Clear()
                Reader.Close()
                Exit Sub
            End If
        Loop
        Reader.Close()

        ' Groups are only sent when the next PID appears, so the last sheet in the file has to be
        ' sent here after the loop.
        If Not firstLine Then
            ProcessFoundSheet(lines, dtUpdate)
            s = New StatusUpdateArgs
            s.Percentage = 10000
            s.ProcessLine(1) = GetRTFText("Total Stations: [b]" & GPXMain.WPT.Count & "[/b]")

            If Not frm_Status.Abort_Thread AndAlso frm_Status.Ok2Upd Then
                RaiseEvent RunProgress(s)
            End If
        End If

        If My.Settings.outUseReference Then
            UpdateChildren()
        End If

        ' Set database date
        GPXMain.Time = dtUpdate

        ' An abort raised during UpdateChildren is caught here, and the results are discarded in
        ' the same way.
        If frm_Status.Abort_Thread Then
            PID_Found.Clear()
            GPXMain.WPT.Clear()
            Exit Sub
        End If

        RaiseEvent RunFinished(3)

    End Sub

    ''' <summary>
    ''' Gives "-1" for any input that is not exactly six characters long.
    ''' </summary>
    Private Function GenerateLogID(ByVal inPID As String) As String
        Dim s1 As Char, s2 As Char, strReturn As String

        If inPID.Length = 6 Then
            s1 = CChar(inPID.Substring(0, 1))
            s2 = CChar(inPID.Substring(1, 1))

            ' The two letters become a number from 0 to 675, followed by the four digits, so
            ' "AB1234" gives 0 * 26 + 1 = 1, then "11234". The formula assumes uppercase A to Z.
            strReturn = ((Asc(s1) - Asc("A")) * 26 + (Asc(s2) - Asc("A"))).ToString & inPID.Substring(2)
        Else
            Return "-1"
        End If

        Return strReturn
    End Function

    ''' <summary>
    ''' For each child with a same-named top-level waypoint, the top-level coordinates can first be
    ''' moved to the child's coordinates, and then the top-level fields are copied onto the child.
    ''' Any other child takes its source, time and status fields from its parent.
    ''' </summary>
    Private Sub UpdateChildren()
        Dim Status As New StatusUpdateArgs
        Status.Percentage = 0
        Status.updFormText = True
        Status.TitleLine = "Updating Reference Marks..."
        Status.updHeadText = True
        Status.ProcessLine = {GetRTFText("[i]Scanning Database[/i]"), GetRTFText("Total Imported PIDs: [b]" & GPXMain.WPT.Count & "[/b]")}
        Status.updProsText = True

        If Not frm_Status.Abort_Thread AndAlso frm_Status.Ok2Upd Then
            RaiseEvent RunProgress(Status)
        End If

        Dim tempCount As Integer = 0

        For Each apid As GPX_Waypoint In GPXMain.WPT
            tempCount += 1
            Status = New StatusUpdateArgs
            ' Progress counts parents, not children, so a parent with many children still moves
            ' the bar by a single step.
            Status.Percentage = (tempCount / GPXMain.WPT.Count) * 10000

            If Not frm_Status.Abort_Thread AndAlso frm_Status.Ok2Upd Then
                RaiseEvent RunProgress(Status)
            End If

            For Each achild As GPX_Waypoint In apid.int_Childs

                If My.Settings.outUpdateRefFromMain AndAlso GPXMain.WPT.Contains(achild.Name) Then
                    ' Coordinates are only overwritten when outUpdateCoords is set and either
                    ' latitude or longitude differs noticeably.
                    If My.Settings.outUpdateCoords AndAlso (Math.IsDifferenceNoticable(GPXMain.WPT(achild.Name).Lat, achild.Lat) OrElse Math.IsDifferenceNoticable(GPXMain.WPT(achild.Name).Lon, achild.Lon)) Then

                        ' The prior coordinates and state are saved before being overwritten, so
                        ' the correction can still be seen afterwards.
                        If My.Settings.outMarkCorrected Then
                            GPXMain.WPT(achild.Name).EXTGsak.LatBeforeCorrect = GPXMain.WPT(achild.Name).Lat
                            GPXMain.WPT(achild.Name).EXTGsak.LonBeforeCorrect = GPXMain.WPT(achild.Name).Lon
                            GPXMain.WPT(achild.Name).EXTGsak.StateBeforeCorrect = GPXMain.WPT(achild.Name).EXTGround.State
                        End If
                        GPXMain.WPT(achild.Name).Lat = achild.Lat
                        GPXMain.WPT(achild.Name).Lon = achild.Lon
                    End If

                    ' The child is fetched again by name from int_Childs, and that entry is
                    ' written, rather than the loop variable.
                    With apid.int_Childs.Item(achild.Name)
                        .Desc = GPXMain.WPT(achild.Name).Desc
                        .Ele = GPXMain.WPT(achild.Name).Ele
                        .Name = GPXMain.WPT(achild.Name).Name
                        .Src = GPXMain.WPT(achild.Name).Src
                        .Time = GPXMain.WPT(achild.Name).Time
                        .URL = GPXMain.WPT(achild.Name).URL
                        .URLName = GPXMain.WPT(achild.Name).URLName
                        .EXTGround = GPXMain.WPT(achild.Name).EXTGround
                        .EXTGsak.Child_ByGSAK = GPXMain.WPT(achild.Name).EXTGsak.Child_ByGSAK
                        .EXTGsak.Child_Flag = GPXMain.WPT(achild.Name).EXTGsak.Child_Flag
                        .EXTGsak.DNF = GPXMain.WPT(achild.Name).EXTGsak.DNF
                        .EXTGsak.DNFDate = GPXMain.WPT(achild.Name).EXTGsak.DNFDate
                        .EXTGsak.FirstToFind = GPXMain.WPT(achild.Name).EXTGsak.FirstToFind
                        .EXTGsak.Lock = GPXMain.WPT(achild.Name).EXTGsak.Lock
                        .EXTGsak.User2 = GPXMain.WPT(achild.Name).EXTGsak.User2
                        .EXTGsak.UserData = GPXMain.WPT(achild.Name).EXTGsak.UserData
                        .EXTGsak.UserFlag = GPXMain.WPT(achild.Name).EXTGsak.UserFlag
                        .EXTGsak.Watch = GPXMain.WPT(achild.Name).EXTGsak.Watch

                        If My.Settings.outUseGSAKURI Then
                            ' With outUseGSAKURI, the copied URL is replaced by a GSAK search link
                            ' built from the child's name.
                            .URL = "gsak://%FF/search/" & .Name
                        End If
                    End With

                Else
                    With apid.int_Childs.Item(achild.Name)
                        .Src = apid.Src
                        .Time = apid.Time
                        .EXTGround.Archived = apid.EXTGround.Archived
                        .EXTGround.Available = apid.EXTGround.Available
                        ' Country is only inherited when both outCountyInCountry and
                        ' outUseOldAssignment are set; otherwise the child keeps its own value.
                        If My.Settings.outCountyInCountry AndAlso My.Settings.outUseOldAssignment Then
                            .EXTGround.Country = apid.EXTGround.Country
                        End If
                        .EXTGround.State = apid.EXTGround.State
                        .EXTGround.Owner = apid.EXTGround.Owner
                        .EXTGround.Placed_By = apid.EXTGround.Placed_By
                    End With
                End If

                ' Abort is checked after each child, so a run can stop partway through a parent's
                ' child list.
                If frm_Status.Abort_Thread Then
                    Exit Sub
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' Maps a history status to a log type string, and any status not listed here gives "Other".
    ''' </summary>
    Private Function GenerateLogType(ByVal inType As HistoryRecord.HisStatus) As String
        Dim strReturn As String
        Select Case inType
            Case HistoryRecord.HisStatus.Good
                strReturn = "Found it"
            Case HistoryRecord.HisStatus.Poor
                strReturn = "Needs Maintenance"
            Case HistoryRecord.HisStatus.NotFound
                strReturn = "Didn't find it"
            Case HistoryRecord.HisStatus.Destroyed
                strReturn = "Archive"
            Case HistoryRecord.HisStatus.Monumented
                strReturn = "Enable Listing"
            Case Else
                strReturn = "Other"
        End Select

        Return strReturn
    End Function

End Class
