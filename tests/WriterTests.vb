Imports System.IO
Imports System.Xml.Linq

<Collection("Program")>
Public Class WriterTests
    <Fact>
    Public Sub GpxHoldsEachStationThenItsChildInBothFieldSets()
        Dim gpx As String = Path.Combine(Path.GetTempPath(), "writer.gpx")
        Dim ns As XNamespace = "http://www.topografix.com/GPX/1/0"
        Dim gc As XNamespace = "http://www.groundspeak.com/cache/1/0/1"
        ' Runs the conversion once for each outUseOldAssignment value, and both passes write to
        ' the same temporary path, so each pass's checks read the file that pass just wrote.
        For Each oldFields As Boolean In {True, False}
            NGSGPX.My.MySettings.Default.outUseOldAssignment = oldFields
            OnUi(Sub()
                     FormControl.txbInput.Text = SheetFile
                     FormControl.txbOutput.Text = gpx
                     FormStatus.Show()
                 End Sub)
            ' The test waits for the run to finish, then closes the status form, before it loads
            ' the GPX file.
            WaitForRun()
            OnUi(Sub() FormStatus.btnCloseCancel.PerformClick())

            Dim wpts As List(Of XElement) = XDocument.Load(gpx).Root.Elements(ns + "wpt").ToList()
            ' The station KK1259 must be the first waypoint, and its child KK1260 must follow it
            ' directly.
            Assert.Equal({"KK1259", "KK1260"}, wpts.Select(Function(w) w.Element(ns + "name").Value))
            Assert.Equal(43.040278, CDbl(wpts(0).Attribute("lat")), 6)
            Assert.Equal(-87.9125, CDbl(wpts(0).Attribute("lon")), 6)
            Assert.Equal("B 391", wpts(0).Element(ns + "desc").Value)
            Assert.Equal({"USC&GS", "USC&GS"}, {wpts(0).Descendants(gc + "owner").Single().Value, wpts(0).Descendants(gc + "finder").First().Value})
            Assert.Contains("KK1259", wpts(0).Element(ns + "url").Value)
            ' Log types are compared in sequence, so the order in which the logs are written is
            ' part of what this test checks.
            Assert.Equal({"Enable Listing", "Didn't find it", "Found it"}, wpts(0).Descendants(gc + "log").Select(Function(l) l.Element(gc + "type").Value))
            Dim gsak As XElement = wpts(1).Elements().Single(Function(x) x.Name.LocalName = "wptExtension")
            Assert.Equal("KK1259", gsak.Elements().Single(Function(x) x.Name.LocalName = "Parent").Value)
            ' The County element is expected in the child's extension only when the old field set
            ' is off.
            Assert.Equal(Not oldFields, gsak.Elements().Any(Function(x) x.Name.LocalName = "County"))
        Next
    End Sub
End Class
