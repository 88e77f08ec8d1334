' Writes the waypoints collected in GPXMain.WPT to a GPX text file and reports progress through
' events, alongside two small data holders. PrcParseWrite is built with the output path. Execute
' sends an opening status, then calls WriteFile. WriteFile opens the file with a retry prompt,
' then writes the header, each waypoint followed by its children, and the closing tag.
' GetWPTString builds each waypoint's text by nesting a log block, an attribute block and a GSAK
' block into resource templates. StatusUpdateArgs tells a status form which texts to change, and
' URLcmb pairs a URL with the name a list shows.
Imports System.IO


Public Class PrcParseWrite

    Public Event RunFinished(ByVal nextStep As Int32)
    ''' <summary>
    ''' Handlers receive the args ByRef, so a handler can replace the object the writer passed.
    ''' </summary>
    Public Event RunProgress(ByRef Status As StatusUpdateArgs)

    Private _WriteFile As String = ""

    Public Sub New(ByVal outputFile As String)
        _WriteFile = outputFile
    End Sub

    Public Sub Execute()

        Dim Status_printing As New StatusUpdateArgs
        With Status_printing
            .updFormText = True
            .updHeadText = True
            .TitleLine = "Writing To File..."
            .updProsText = True
            ' The opening status shows record 0 against the total number of top-level waypoints.
            .ProcessLine = New String() {GetRTFText("Writing Record: [b]0[/b]"), GetRTFText("Total Imported PIDs: [b]" & GPXMain.WPT.Count & "[/b]")}
            .Percentage = 0
            ' Status is sent only while frm_Status.Ok2Upd is True; a skipped update is not queued,
            ' and later ones carry full state.
            If frm_Status.Ok2Upd Then RaiseEvent RunProgress(Status_printing)
        End With

        ' The Boolean result is not read here, so only the abort flag decides whether RunFinished
        ' is raised.
        WriteFile()
        ' On abort the collected PIDs and waypoints are cleared and no RunFinished event follows,
        ' so that data cannot be written again.
        If frm_Status.Abort_Thread Then
            PID_Found.Clear()
            GPXMain.WPT.Clear()
            Exit Sub
        End If

        RaiseEvent RunFinished(4)
    End Sub

    Private Function WriteFile() As Boolean
        Dim IOStream As StreamWriter = Nothing
        Dim MsgBack As MsgBoxResult
        ' A successful open sets MsgBack to No, which ends the loop. After a failure, Retry loops
        ' and any other answer returns False before anything is written.
        Do
            Try
                IOStream = File.CreateText(_WriteFile)
                MsgBack = MsgBoxResult.No
            Catch ex As Exception
                MsgBack = MsgBox("Error writing to file. Make sure you have proper permissions." & vbNewLine & "Msg: " & ex.Message, vbCritical + MsgBoxStyle.RetryCancel + MsgBoxStyle.DefaultButton1, "Error!")
                If MsgBack <> MsgBoxResult.Retry Then Return False
            End Try
        Loop Until MsgBack <> MsgBoxResult.Retry

        Const Has_Children As String = " (HasChildren)"
        Dim Has_Children_Text As String = ""
        ' The " (HasChildren)" suffix goes into the header only when outUseReference is set;
        ' otherwise the empty string fills its slot.
        If My.Settings.outUseReference Then Has_Children_Text = Has_Children

        ' The gpx template is filled by position: version, suffix, formatted time, then minimum
        ' lat/lon and maximum lat/lon.
        IOStream.WriteLine(My.Resources.res_Strings.gpx, strVerString, Has_Children_Text, _
                           GPXMain.Time.ToString(strDateFmt), _
                           GPXMain.MinLat, GPXMain.MinLon, GPXMain.MaxLat, GPXMain.MaxLon)
        Dim WPT_ID As Integer
        WPT_ID = 0

        ' WPT_ID counts only top-level waypoints, so a parent with three children still advances
        ' the count by one.
        For Each WPT As GPX_Waypoint In GPXMain.WPT
            WPT_ID += 1
            IOStream.WriteLine(GetWPTString(WPT))
            ' Children are written straight after their parent, so the file keeps each group
            ' together.
            For Each childWPT As GPX_Waypoint In WPT.int_Childs
                IOStream.WriteLine(GetWPTString(childWPT))
            Next
            ' The abort check runs once per parent, after its children are written. The stream is
            ' closed and the file at FormControl.OutFile is deleted. Exit Function leaves the
            ' Boolean at its default, False.
            If frm_Status.Abort_Thread Then PID_Found.Clear() : GPXMain.WPT.Clear() : IOStream.Close() : File.Delete(FormControl.OutFile) : Exit Function
            Dim Status_printing1 As New StatusUpdateArgs
            With Status_printing1
                ' Progress is in hundredths of a percent: record 3 of 8 gives 3 / 8 * 10000 =
                ' 3750. The Count cannot be zero inside the loop.
                .Percentage = (WPT_ID / GPXMain.WPT.Count) * 10000
                .updFormText = True
                .updProsText = True
                .ProcessLine = New String() {GetRTFText("Writing Record: [b]" & WPT_ID & "[/b]"), GetRTFText("Total Imported PIDs: [b]" & GPXMain.WPT.Count & "[/b]")}
                If frm_Status.Ok2Upd Then RaiseEvent RunProgress(Status_printing1)
            End With
        Next
        ' The closing tag is reached only when every waypoint has been written without an abort.
        IOStream.WriteLine("</gpx>")
        IOStream.Close()
        Return True

    End Function
    Private Function GetWPTString(ByVal inWPT As GPX_Waypoint) As String
        Dim wpt_string As String
        Dim wpt_gc_string As String
        Dim sLog As String = ""

        Dim wpt_gsak_string As String
        Dim wpt_gsak_string_Time_Foundpart As String = ""
        Dim wpt_gsak_string_Time_Notfoundpart As String = ""

        Dim J As Integer
        Dim wpt_log As GPX_Wpt_GC_Logs

        If Not IsNothing(inWPT.EXTGround.Logs) Then
            ' Logs and Attributes are read by index from 1 to Count; when either is Nothing, its
            ' block stays empty.
            For J = 1 To inWPT.EXTGround.Logs.Count
                wpt_log = inWPT.EXTGround.Logs(J)
                ' Only the finder name and the log text pass through AddXMLTag; the ID, type and
                ' FinderID are inserted as they are.
                sLog = sLog & String.Format(My.Resources.res_Strings.gpxWptGCLog, wpt_log.ID, wpt_log.Time.ToString(strDateFmt), wpt_log.Type, wpt_log.FinderID, AddXMLTag(wpt_log.Finder), AddXMLTag(wpt_log.Text))
            Next
        End If

        Dim sAtt As String = ""
        If Not IsNothing(inWPT.EXTGround.Attributes) Then
            For J = 1 To inWPT.EXTGround.Attributes.Count
                ' Each attribute entry ends with a newline, so the entries sit on separate lines
                ' within the GC block.
                sAtt &= String.Format(My.Resources.res_Strings.gpxWptGCAttr, inWPT.EXTGround.Attributes(J).ID.ToString, inWPT.EXTGround.Attributes(J).Attribute) & vbNewLine
            Next
        End If

        ' Arguments are positional against gpxWptGC, including the two literal "1" values. Only
        ' free-text fields and names, such as the agency USC&GS, pass through AddXMLTag.
        wpt_gc_string = String.Format(My.Resources.res_Strings.gpxWptGC, inWPT.EXTGround.ID, inWPT.EXTGround.Available, inWPT.EXTGround.Archived, AddXMLTag(inWPT.Desc), AddXMLTag(inWPT.EXTGround.Placed_By), inWPT.EXTGround.OwnerID, AddXMLTag(inWPT.EXTGround.Owner), inWPT.EXTGround.Type, inWPT.EXTGround.Container, "1", "1", inWPT.EXTGround.Country, inWPT.EXTGround.State, FormSettings.chkFilSht_HasHTML.Checked.ToString, AddXMLTag(inWPT.EXTGround.Short_Description), FormSettings.chkFilLng_HasHTML.Checked.ToString, AddXMLTag(inWPT.EXTGround.Long_Description), sLog, sAtt)

        ' The found and not-found dates stay empty unless their flags are set, so the template
        ' gets an empty field instead of a default date.
        If inWPT.EXTGsak._Flg_UserFound Then
            wpt_gsak_string_Time_Foundpart = inWPT.EXTGsak.UserFound.ToString(strDateFmt)
        End If

        If inWPT.EXTGsak.DNF Then
            wpt_gsak_string_Time_Notfoundpart = inWPT.EXTGsak.DNFDate.ToString(strDateFmt)
        End If

        wpt_gsak_string = ""
        ' The default template, gpxWptGSAK7, takes two more arguments, int_Token.vac and County.
        ' The older gpxWptGSAK template, used when outUseOldAssignment is set, takes the first
        ' eighteen.
        If Not My.Settings.outUseOldAssignment Then
            wpt_gsak_string = String.Format(My.Resources.res_Strings.gpxWptGSAK7, "False", "False", inWPT.EXTGsak.DNF, wpt_gsak_string_Time_Notfoundpart, "False", inWPT.EXTGsak.UserData, wpt_gsak_string_Time_Foundpart, inWPT.EXTGsak.FirstToFind, inWPT.EXTGsak.User2, "", inWPT.Name, "", inWPT.EXTGsak.Parent, inWPT.EXTGsak.Child_ByGSAK, inWPT.EXTGsak.Child_Flag, inWPT.EXTGsak.LatBeforeCorrect, inWPT.EXTGsak.LonBeforeCorrect, inWPT.EXTGsak.StateBeforeCorrect, inWPT.int_Token.vac, inWPT.EXTGsak.County)
        Else
            wpt_gsak_string = String.Format(My.Resources.res_Strings.gpxWptGSAK, "False", "False", inWPT.EXTGsak.DNF, wpt_gsak_string_Time_Notfoundpart, "False", inWPT.EXTGsak.UserData, wpt_gsak_string_Time_Foundpart, inWPT.EXTGsak.FirstToFind, inWPT.EXTGsak.User2, "", inWPT.Name, "", inWPT.EXTGsak.Parent, inWPT.EXTGsak.Child_ByGSAK, inWPT.EXTGsak.Child_Flag, inWPT.EXTGsak.LatBeforeCorrect, inWPT.EXTGsak.LonBeforeCorrect, inWPT.EXTGsak.StateBeforeCorrect)
        End If

        ' The finished GC and GSAK blocks become arguments 9 and 10 of the waypoint template.
        ' Name, URL and URLName are inserted without AddXMLTag.
        wpt_string = String.Format(My.Resources.res_Strings.gpxWpt, inWPT.Lat, inWPT.Lon, inWPT.Time.ToString(strDateFmt), inWPT.Name, AddXMLTag(inWPT.Desc), inWPT.URL, inWPT.URLName, inWPT.Sym, inWPT.Type, wpt_gc_string, wpt_gsak_string, inWPT.Ele)
        Return wpt_string
    End Function

End Class

''' <summary>
''' Each upd flag tells the receiver whether to apply its matching text, so unset fields are ignored
''' rather than cleared.
''' </summary>
Public Class StatusUpdateArgs
    Private _FormTitle As String = ""
    Private _LineHead As String = ""
    Private _LinePros1 As String = ""
    Private _LinePros2 As String = ""
    Private _LineFound As String = ""
    Private _LineTime As String = ""
    ''' <summary>
    ''' The default of -1 falls outside the 0 to 10000 range the writer sends.
    ''' </summary>
    Private _PercentValue As Int64 = -1
    Public updFormText As Boolean = False
    Public updFormTitle As Boolean = False
    Public updTimeText As Boolean = False
    Public updProsText As Boolean = False
    Public updHeadText As Boolean = False
    Public updFoundText As Boolean = False
    Public updButton As Boolean = False
    Public IsButtonClose As Boolean = False


    Public Property FormTitle() As String
        Get
            Return _FormTitle
        End Get
        Set(ByVal value As String)
            _FormTitle = value
        End Set
    End Property

    ''' <summary>
    ''' The getter builds a new array each time, so editing the returned array leaves the stored
    ''' lines unchanged.
    ''' </summary>
    Public Property ProcessLine() As String()
        Get
            Return New String() {_LinePros1, _LinePros2}
        End Get
        Set(ByVal Value As String())
            ' Nothing is ignored, a one-element array replaces only the first line, and elements
            ' past the second are dropped.
            If Not Value Is Nothing Then
                If Value.Length > 1 Then
                    _LinePros2 = Value(1)
                End If
                If Value.Length > 0 Then
                    _LinePros1 = Value(0)
                End If
            End If
        End Set
    End Property

    Public Property TimeLine() As String
        Get
            Return _LineTime
        End Get
        Set(ByVal value As String)
            _LineTime = value
        End Set
    End Property

    Public Property FoundLine() As String
        Get
            Return _LineFound
        End Get
        Set(ByVal value As String)
            _LineFound = value
        End Set
    End Property

    Public Property TitleLine() As String
        Get
            Return _LineHead
        End Get
        Set(ByVal value As String)
            _LineHead = value
        End Set
    End Property

    Public Property Percentage() As Int64
        Get
            Return _PercentValue
        End Get
        Set(ByVal value As Int64)
            _PercentValue = value
        End Set
    End Property
End Class


''' <summary>
''' Holds a URL with an index and a display name; ToString returns the display name, so list
''' controls show that text.
''' </summary>
Public Class URLcmb
    Private _Index As Integer = 0
    Private _URL As String = ""
    Private _DisplayName As String = ""

    Public Sub New(ByVal Index As Integer, ByVal URL As String, ByVal Displayname As String)
        _Index = Index
        ' The URL is stored with surrounding whitespace removed; the display name is kept as
        ' given.
        _URL = URL.Trim
        _DisplayName = Displayname
    End Sub

    Public ReadOnly Property Index() As Integer
        Get
            Return _Index
        End Get
    End Property
    Public ReadOnly Property URL() As String
        Get
            Return _URL
        End Get
    End Property
    Public ReadOnly Property Displayname() As String
        Get
            Return _DisplayName
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _DisplayName
    End Function

End Class
