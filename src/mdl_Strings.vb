Imports System.Text.RegularExpressions ' Used for StripHTML()

Module mdl_Strings

#Region "String Funcs & Subs"

    ''' <summary>
    '''     Convert formatting tokens to RTF formatting codes.  See inline comments for specifics.
    ''' </summary>
    ''' <param name="strString">
    '''     The string to convert.  Pass formatting tokens to be converted into the string.
    '''     
    '''     Usage notes:
    '''     <list type="bullet">
    '''         <item>
    '''             <description>[u]...[/u]: Apply underline start &amp; end codes</description>
    '''         </item>
    '''         <item>
    '''             <description>[b]...[/b]: Apply bold start &amp; end codes</description>
    '''         </item>
    '''         <item>
    '''             <description>[i]...[/i]: Apply italic start &amp; end codes</description>
    '''         </item>
    '''         <item>
    '''             <description>[s]...[/s]: Apply strike start &amp; end codes</description>
    '''         </item>
    '''         <item>
    '''             <description>[c#]...[/c]: Apply color #0~5.  See inline implementation for default colors.</description>
    '''         </item>
    '''         <item>
    '''             <description>[f#]...[/f]: font style #0~1, See inline implementation for default fonts.</description>
    '''         </item>
    '''         <item>
    '''             <description>[z#]...[/z]: font size # in points (8, 10 or 12)</description>
    '''         </item>
    '''     </list>
    ''' </param>
    ''' <returns>Input string, converted for rendering in Rich Text Format.</returns>
    ''' <remarks></remarks>
    Public Function GetRTFText(ByVal strString As String) As String
        ' Every closing tag becomes the same "}", so each opening token needs its own closing
        ' token or the RTF braces will not balance.
        strString = strString.Replace("[u]", "{\ul ").Replace("[/u]", "}")
        strString = strString.Replace("[b]", "{\b ").Replace("[/b]", "}")
        strString = strString.Replace("[i]", "{\i ").Replace("[/i]", "}")
        strString = strString.Replace("[s]", "{\strike ").Replace("[/s]", "}")
        strString = strString.Replace("[c0]", "{\cf0 ")
        strString = strString.Replace("[c1]", "{\cf1 ")
        strString = strString.Replace("[c2]", "{\cf2 ")
        strString = strString.Replace("[c3]", "{\cf3 ")
        strString = strString.Replace("[c4]", "{\cf4 ")
        strString = strString.Replace("[c5]", "{\cf5 ")
        strString = strString.Replace("[/c]", "}")
        ' Font and size tokens emit bare control words with no group and no trailing space. They
        ' last to the end of the enclosing group, and the text after them must not start with a
        ' digit: "[z10]5" becomes \fs205.
        strString = strString.Replace("[f0]", "\f0")
        strString = strString.Replace("[f1]", "\f1")
        strString = strString.Replace("[/f]", "")
        strString = strString.Replace("[z8]", "\fs16")
        strString = strString.Replace("[z10]", "\fs20")
        strString = strString.Replace("[z12]", "\fs24")
        strString = strString.Replace("[/z]", "")

        Dim strRTFColorTable As String
        Dim strRTF As String

        ' The leading semicolon leaves index 0 as the auto colour, so \cf1 to \cf5 map to the five
        ' entries that follow.
        strRTFColorTable = "{\colortbl;\red0\green0\blue0;\red128\green0\blue0;\red0\green128\blue0;" + _
            "\red0\green0\blue128;\red255\green255\blue255;}"       '0=Default,1=Blk,2=Maroon,3=Green,4=Blue,5=White
        ' Opens two groups: the document and an 8 pt default size (\fs16 is in half-points). The
        ' "}}" below closes both.
        strRTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Segoe UI;}{\f1\fswiss\fprq2\fcharset0 Microsoft Sans Serif;}}{\fs16 "
        strRTF &= strRTFColorTable
        strRTF &= strString
        strRTF &= "}}"
        Return strRTF
    End Function

    ''' <summary>
    '''     Derive a human-readable time period from a quantity of time in ticks (1/10000000 of a second)
    ''' </summary>
    ''' <param name="TimeDiff">Quantity of time</param>
    ''' <returns>A string <c>d HH:mm:ss</c> date &amp; time format.</returns>
    ''' <remarks></remarks>
    Friend Function GenerateTimeString(ByVal TimeDiff As Long) As String
        'Derive a human-readable time period from a quantity of time in ticks (1/10000000 of a second)
        '
        'TimeDiff: Quantity of time
        '
        '...Returns a string: d HH:mm:ss

        Dim tmpspanTime As TimeSpan = New TimeSpan(TimeDiff)
        Dim tmpstrTime As String = tmpspanTime.ToString
        ' TimeSpan.ToString gives hh:mm:ss, or d.hh:mm:ss with days, plus .fffffff when there is a
        ' fraction of a second. The padding keeps the Substring below in range.
        tmpstrTime &= "          "  'Add trailing spaces to prevent error with short timespan
        ' Ten characters hold d.hh:mm:ss for a one-digit day count; each further day digit adds
        ' one.
        tmpstrTime = tmpstrTime.Substring(0, 9 + tmpspanTime.Days.ToString.Length)     'Cut to 10 characters, more for 10 days or more

        ' For 5.1234567 s the cut string is "00:00:05.1", which ends as "05.1s". For 2 min 3 s the
        ' result is "02:03" with trailing spaces, since only the seconds branch trims.
        If tmpstrTime.Substring(0, 2) = "00" Then
            'No days or hours
            tmpstrTime = tmpstrTime.Substring(3) 'Remove hours and colon
            If tmpstrTime.Substring(0, 2) = "00" Then
                'Seconds only, no minutes
                tmpstrTime = tmpstrTime.Substring(3).Trim + "s" 'Remove mins, add S
            End If
        End If

        Return tmpstrTime
    End Function

    ''' <summary>
    '''     Function to strip any HTML tags from the input text.
    ''' </summary>
    ''' <param name="TextWithHTML">String to be stripped of HTML tags.</param>
    ''' <returns>Input string minus HTML tags</returns>
    ''' <remarks></remarks>
    Public Function StripHTML(TextWithHTML As String) As String
        ' Removes everything from a "<" to the next ">", so "a < b and c > d" becomes "a  d", and
        ' a "<" with no later ">" is kept.
        Dim oRegEx As New System.Text.RegularExpressions.Regex("<[^>]*>")
        Return oRegEx.Replace(TextWithHTML, "")
    End Function

    ''' <summary>
    '''     Encode text as HTML.
    ''' </summary>
    ''' <param name="Text">String to be encoded as HTML.</param>
    ''' <param name="Decode">Reverse the operation and attempt to decode a valid HTML string.</param>
    ''' <returns>String containing HTML encoded character set.  Usually.  Depends on whether
    ''' you pass a string that IS HTML (<paramref name="Decode"/>=<c>True</c>) or one that isn't</returns>
    ''' <remarks>
    '''     Encoding characters limited to these: <c>&amp; " ' &lt; &gt;</c>.
    ''' </remarks>
    Public Function HtmlSpecialChars(ByVal Text As String, Optional ByVal Decode As Boolean = False) As String
        If Decode = True Then
            ' "&amp;" is decoded last so that an entity it was part of is not decoded again.
            Text = Text.Replace("&quot;", """")
            Text = Text.Replace("&#039;", "'")
            Text = Text.Replace("&lt;", "<")
            Text = Text.Replace("&gt;", ">")
            Text = Text.Replace("&amp;", "&")
        Else
            ' "&" is escaped first so that the ampersands in the entities added below are not
            ' escaped again.
            Text = Text.Replace("&", "&amp;")
            Text = Text.Replace("""", "&quot;")
            Text = Text.Replace("'", "&#039;")
            Text = Text.Replace("<", "&lt;")
            Text = Text.Replace(">", "&gt;")
        End If
        Return Text
    End Function

    ''' <summary>
    ''' Each Replace runs on the result so far, so an inserted value that itself contains a later
    ''' token, such as %%county%%, is expanded too. Only %%desig%% is HTML-escaped.
    ''' </summary>
    Public Function ReplaceTokens(ByVal inString As String, ByVal inWPT As GPX_Waypoint) As String
        'Reference Point
        inString = inString.Replace("%%pid%%", inWPT.Name)                    'PID Value
        inString = inString.Replace("%%desig%%", HtmlSpecialChars(inWPT.Desc)) 'Designation
        ' Eight decimal places: 38.123456789 gives "38.12345679".
        inString = inString.Replace("%%latdeg%%", Format(inWPT.Lat, "##0.00000000"))   'Latitude
        inString = inString.Replace("%%londeg%%", Format(inWPT.Lon, "##0.00000000"))     'Longitude
        inString = inString.Replace("%%lac%%", inWPT.int_Token.hac.ToString) 'Horizontal accuracy
        ' One to three decimals: 12 gives "12.0" and 12.3456 gives "12.346".
        inString = inString.Replace("%%alt%%", inWPT.Ele.ToString("####0.0##"))        'Elevation
        inString = inString.Replace("%%aac%%", inWPT.int_Token.vac.ToString) 'Vertical accuracy
        inString = inString.Replace("%%othflags%%", ConvCRLFBr( _
            inWPT.int_Token.OtherFlags))      'Base/Reference Flags
        inString = inString.Replace("%%county%%", inWPT.int_Token.County)       'County
        inString = inString.Replace("%%state%%", inWPT.int_Token.State)         'State
        inString = inString.Replace("%%quadname%%", inWPT.int_Token.QuadName)   'Quad Name
        inString = inString.Replace("%%quadyear%%", inWPT.int_Token.QuadYear.ToString)   'Quad Year
        inString = inString.Replace("%%marktype%%", inWPT.int_Token.MarkType)   'Mark Type
        inString = inString.Replace("%%marklogo%%", inWPT.int_Token.MarkLogo)   'Mark Logo
        inString = inString.Replace("%%markstamp%%", inWPT.int_Token.MarkStamp) 'Mark Stamp
        inString = inString.Replace("%%markset%%", inWPT.int_Token.MarkSet)     'Mark Monument
        inString = inString.Replace("%%markspset%%", inWPT.int_Token.MarkSpSet)   'Mark Special Monument
        inString = inString.Replace("%%markstab%%", inWPT.int_Token.MarkStab)   'Mark Stability
        inString = inString.Replace("%%markproj%%", inWPT.int_Token.MarkProj)   'Mark Project
        inString = inString.Replace("%%marksdep%%", inWPT.int_Token.MarkSDepth) 'Mark Surface Depth Marker
        inString = inString.Replace("%%markrdep%%", inWPT.int_Token.MarkRDepth) 'Mark Rod Depth Marker
        inString = inString.Replace("%%markmag%%", inWPT.int_Token.MarkMag)     'Mark Magnetic Detail
        inString = inString.Replace("%%marksat%%", inWPT.int_Token.MarkSat)     'Mark Satellite Detail
        inString = inString.Replace("%%markgrid%%", inWPT.int_Token.MarkGrid)   'Mark Grid
        inString = inString.Replace("%%findhist%%", inWPT.int_Token.FindHist)    'Datasheet History
        ' Trimmed before conversion so leading or trailing line breaks add no <br>. This token is
        ' converted whatever the filConvCRLFBr setting.
        inString = inString.Replace("%%finddesc%%", inWPT.int_Token.FindDesc.Trim().Replace(vbCrLf, "<br>"))    'Find Desc
        'Line breaks
        inString = inString.Replace("%%fullsheet%%", ConvCRLFBr(inWPT.int_Token.FullSheet))   'Full Datasheet
        inString = inString.Replace("%%referencebox%%", ConvCRLFBr(inWPT.int_Token.ReferenceBox))   'Reference Box

        ReplaceTokens = inString
    End Function

    ''' <summary>
    '''     Adds specified variable surrounded X-M-L tags to a string.
    ''' </summary>
    ''' <param name="inString">
    '''     String to be encapsulated in the string.
    ''' </param>
    ''' <returns>
    '''     Input string, encapsulated by X-M-L. tags.
    ''' </returns>
    ''' <remarks>
    '''     <para>
    '''     Returns a CDATA string.  Inside the CDATA element, one can place all manner of  raw,
    '''     unencoded data.  This allows us to put HTML inside it.
    '''     </para>
    ''' </remarks>
    Public Function AddXMLTag(ByVal inString As String) As String
        ' inString must not contain "]]>", which would end the CDATA section early.
        AddXMLTag = "<![CDATA[" + inString + "]]>"
    End Function

    ''' <summary>
    '''     Convert carriage returns to HTML line breaks
    '''     (Only if requested in the settings)
    ''' </summary>
    ''' <param name="inString">
    '''     String to convert.
    ''' </param>
    ''' <returns>
    '''     Input string, with Carriage returns converted
    '''     to HTML Line breaks, if requested.
    ''' </returns>
    ''' <remarks></remarks>
    Private Function ConvCRLFBr(ByVal inString As String) As String
        ConvCRLFBr = inString
        ' Only CRLF pairs are converted; a lone LF or CR is left as it is.
        If My.Settings.filConvCRLFBr Then _
            ConvCRLFBr = inString.Replace(vbCrLf, "<br>")
    End Function
#End Region

End Module
