Option Explicit On
Option Strict On

''' <summary>
''' Fills mdl_Main.PID_Found from a file path or from pasted text. RunProgress is raised while
''' parsing, and RunFinished(2) when done unless the run was aborted.
''' </summary>
Public Class PrcParseFound

    ''' <summary>
    ''' Holds either a file path or the raw text itself. Execute treats it as text whenever no file
    ''' by that name exists.
    ''' </summary>
    Private _ReadFile As String = ""


    Public Sub New(inputFile As String)
        _ReadFile = inputFile
    End Sub

    Public Event RunFinished As RunFinishedEventHandler
    Public Delegate Sub RunFinishedEventHandler(ByVal nextStep As Integer)
    Public Event RunProgress As RunProgressEventHandler
    ''' <summary>
    ''' Status is passed ByRef, so a handler can replace the object.
    ''' </summary>
    Public Delegate Sub RunProgressEventHandler(ByRef Status As StatusUpdateArgs)

    Public Sub Execute()
        Dim FileLines() As String


        ' Cleared first so records from an earlier run never carry over. With an empty input,
        ' RunFinished is still raised with an empty list.
        mdl_Main.PID_Found.Clear()

        If Not String.IsNullOrEmpty(_ReadFile) Then
            If IO.File.Exists(_ReadFile) Then
                Dim Status As New StatusUpdateArgs
                Status.updFormText = True
                Status.TitleLine = "Loading Found Records:"

                Status.updHeadText = True
                Status.ProcessLine = {GetRTFText("[i]Loading file...[/i]"), GetRTFText("")}
                Status.updProsText = True

                Status.FoundLine = ""
                Status.updFoundText = True

                Status.updTimeText = True
                Status.TimeLine = ""
                Status.Percentage = 0
                If frm_Status.Ok2Upd Then RaiseEvent RunProgress(Status)

                FileLines = IO.File.ReadAllLines(_ReadFile)
            Else
                Dim Status As New StatusUpdateArgs
                Status.updFormText = True
                Status.TitleLine = "Parsing Found Records:"

                Status.updHeadText = True
                Status.ProcessLine = {GetRTFText("[i]Reading Text...[/i]"), GetRTFText("")}
                Status.updProsText = True

                Status.Percentage = 0
                Status.FoundLine = ""
                Status.updFoundText = True
                If frm_Status.Ok2Upd Then RaiseEvent RunProgress(Status)

                ' Pasted text is split only on vbNewLine (CR LF), so lines separated by a bare LF
                ' stay joined as one line.
                FileLines = Split(_ReadFile, vbNewLine)
            End If


            ProcFoundLines(FileLines)

        End If

        ' An aborted run leaves PID_Found empty and never raises RunFinished.
        If frm_Status.Abort_Thread Then
            mdl_Main.PID_Found.Clear()
            Exit Sub
        End If

        RaiseEvent RunFinished(2)
    End Sub

    Private Sub ProcFoundLines(ByVal InLines() As String)
        Dim Status As New StatusUpdateArgs


        For intC As Integer = 0 To InLines.Length - 1

            'Pump Events
            Status = New StatusUpdateArgs
            Status.Percentage = CLng((intC / InLines.Length) * 10000)
            If frm_Status.Ok2Upd Then RaiseEvent RunProgress(Status)
            If frm_Status.Abort_Thread Then Exit Sub

            ' Padding every line with 80 spaces keeps Substring(0, 6) from throwing on short
            ' lines. This changes the caller's array entries in place.
            InLines(intC) &= "                                                                                "

            ' A tab line starts with two letters and four digits, such as DE0424, and its fields
            ' are PID, date, status.
            If Text.RegularExpressions.Regex.Match(InLines(intC).Substring(0, 6), strPIDEx).Success AndAlso InLines(intC).Contains(vbTab) Then
                Dim LineTokens() As String
                Dim NewFound As New FoundPID
                Dim RecDate As DateTime
                Dim parseSucc As Boolean

                'String is a pid line.
                'Colors ="#e8e8e8"><td class="strong" height=16>2008-05-28</td>	<td>DE0424	Found it
                'Colors ="#e8e8e8"><td class="strong" height=16>2009-06-20</td>	<td>KK1259	Found it	GSAK say Sep 19, 2009
                'Colors ="#e8e8e8"><td class="strong" height=16>2009-04-16</td>	<td>KK1259	Found it	
                'Colors ="#e8e8e8"><td class="strong" height=16>2009-06-20</td>	<td>KK1259	Write note		

                LineTokens = Split(InLines(intC), vbTab)

                ' Reusing the stored record merges all lines for one PID, so each date keeps the
                ' latest value of its kind.
                If PID_Found.Contains(LineTokens(0)) Then NewFound = CType(PID_Found(LineTokens(0)), FoundPID) Else NewFound.PID = LineTokens(0)

                ' Lines whose date field does not parse, or that have no status field, are skipped
                ' entirely, neither added nor updated.
                parseSucc = Date.TryParse(LineTokens(1), RecDate)
                If parseSucc AndAlso LineTokens.Length > 2 Then
                    ' Only "found", "notfound" and "destroyed" are recognised. Any other status
                    ' with a valid date still stores the record, so a new PID gets added with
                    ' every flag False.
                    Select Case LineTokens(2).ToLower.Trim
                        Case "found"
                            If (RecDate > NewFound.date_Found) Then NewFound.date_Found = RecDate
                            NewFound.Found = True

                        Case "notfound"
                            If (RecDate > NewFound.date_DNF) Then NewFound.date_DNF = RecDate
                            NewFound.DNF = True

                        Case "destroyed"
                            If (RecDate > NewFound.date_Destroyed) Then NewFound.date_Destroyed = RecDate
                            NewFound.Destroyed = True

                    End Select


                    ' Collection keys must be unique, and Add would throw on a duplicate, so the
                    ' old entry is removed first.
                    If PID_Found.Contains(LineTokens(0)) Then PID_Found.Remove(LineTokens(0))
                    PID_Found.Add(NewFound, NewFound.PID)
                End If
            ElseIf InLines(intC).Contains("http://www.geocaching.com/mark/details.aspx?PID=") Then
                Dim NewFound As New FoundPID
                Dim RecDate As DateTime
                Dim parseSucc As Boolean

                'String is a html line.
                'Listing AK1529 Page Index~20B504~0~0~20B504~~~~~http://www.geocaching.com/mark/details.aspx?PID=AK1529  "><font COLOR="#CC0000">20B504</font></a></td><td align="center">					</td><td align="center">					</td><td>								</td><td>Series</td><td><a href="http://www.wherigo.com/cartridge/details.aspx?guid=2a284615-c6a6-4523-9760-f509ced80074" target="_blank">Halls of the Demons</a></td><td align="center">		NGS Station 	</td><td>		</td><td>		</td><td>				</td><td align="center">

                'Listing Combined 21199 Page Index 15B861 K 0 0 15B861 Waupaca DNR-85~~~~2000-06-28~NGSDH90~MON3656~http://www.geocaching.com/mark/details.aspx?PID=KH0073  "><font COLOR="#CC0000">15B861</font></a></td><td align="center">Y</td><td align="center">					</td><td>Waupaca DNR-85					</td><td>Medallion</td><td><a href=http://www.geocaching.com/gc.aspx?w=c302591>MON3656</a></td><td align="center">		Survey Marker 	</td><td>2000-06-28	</td><td>NGS:NGSDS740888</td><td dir="RTL"><a href="http://www.geocaching.com/mark/details.aspx?PID=KH0073" target="_blank">NGSDS740888 - Level Ground: 2000-06-28</a> </td><td align="center">

                Dim StartPos As Integer
                Dim EndPos As Integer
                Dim FoundNote As String
                Dim LineBack As Integer
                StartPos = 0
                EndPos = 0
                FoundNote = ""
                LineBack = 0

                ' The URL prefix is 48 characters long, so the PID is the six characters that
                ' follow it.
                NewFound.PID = InLines(intC).Substring(InLines(intC).IndexOf("http://www.geocaching.com/mark/details.aspx?PID=") + 48, 6)
                ' If the URL starts past index 78, the date is on this line. Otherwise it is on
                ' the previous line. Either way, the status text is looked for LineBack lines
                ' earlier. A line with no date cell, or with no line before it, gives no date.
                If InLines(intC).IndexOf("http://www.geocaching.com/mark/details.aspx?PID=") - 78 > 0 Then
                    'Still on same line.

                    StartPos = InLines(intC).IndexOf("height=16>") + 10
                    EndPos = InLines(intC).IndexOf("</td>" & vbTab) - StartPos
                    If EndPos > 0 Then FoundNote = InLines(intC).Substring(StartPos, EndPos)
                    LineBack = 1
                ElseIf intC > 0 Then
                    StartPos = InLines(intC - 1).IndexOf("16>") + 3
                    EndPos = InLines(intC - 1).IndexOf("</td>") - StartPos
                    If EndPos > 0 Then FoundNote = InLines(intC - 1).Substring(StartPos, EndPos)
                    LineBack = 2
                End If


                If PID_Found.Contains(NewFound.PID) Then NewFound = CType(PID_Found(NewFound.PID), FoundPID)

                parseSucc = Date.TryParse(FoundNote, RecDate)
                ' A date with no status line before it is skipped.
                If parseSucc AndAlso intC >= LineBack Then
                    ' The first matching text wins, checked in the order Found it, Didn't find it,
                    ' Mark destroyed.
                    Select Case True
                        Case InLines(intC - LineBack).Contains("Found it")
                            If (RecDate > NewFound.date_Found) Then NewFound.date_Found = RecDate
                            NewFound.Found = True

                        Case InLines(intC - LineBack).Contains("Didn't find it")
                            If (RecDate > NewFound.date_DNF) Then NewFound.date_DNF = RecDate
                            NewFound.DNF = True

                        Case InLines(intC - LineBack).Contains("Mark destroyed")
                            If (RecDate > NewFound.date_Destroyed) Then NewFound.date_Destroyed = RecDate
                            NewFound.Destroyed = True

                    End Select


                    If PID_Found.Contains(NewFound.PID) Then PID_Found.Remove(NewFound.PID)
                    PID_Found.Add(NewFound, NewFound.PID)
                End If
            Else
                ' Lines matching neither form are ignored.
                Continue For


            End If


        Next


        ' The count is of distinct PIDs, not of lines read.
        Status = New StatusUpdateArgs
        Status.updFormText = True

        Status.updTimeText = True
        Status.TimeLine = "Found Records: " & PID_Found.Count
        Status.Percentage = 10000
        If frm_Status.Ok2Upd Then RaiseEvent RunProgress(Status)

    End Sub


End Class
