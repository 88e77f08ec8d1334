Imports System.IO
Imports System.Xml.Linq

''' <summary>
''' Sharing the "Program" collection puts these tests on the same forms, driven on the UI thread
''' through OnUi.
''' </summary>
<Collection("Program")>
Public Class ControlTests
    <Fact>
    Public Sub ChoosingAnInputFillsTheGpxName()
        OnUi(Sub()
                 ' Setting the text fires TextChanged. This check expects
                 ' pgmAutoGenerateOutputFilename to be on.
                 FormControl.txbInput.Text = "/data/sheet.txt"
                 Assert.Equal("/data/sheet.gpx", FormControl.OutFile)
             End Sub)
    End Sub

    <Fact>
    Public Sub ConvertRunsTheStatusChainAndCloseGivesTheWindowBack()
        Dim gpx As String = Path.Combine(Path.GetTempPath(), "chain.gpx")
        File.Delete(gpx)
        OnUi(Sub()
                 FormControl.txbInput.Text = SheetFile
                 FormControl.txbOutput.Text = gpx
                 FormControl.btnProcess.PerformClick()
                 ' The window must be disabled as soon as the status window opens.
                 Assert.False(FormControl.Enabled)
             End Sub)
        ' WaitForRun polls from the test thread, so the UI thread stays free to run the
        ' conversion.
        WaitForRun()
        OnUi(Sub()
                 Assert.Equal("Finished!", FormStatus.lblProcessing.Text)
                 FormStatus.btnCloseCancel.PerformClick()
                 ' Closing the status window must enable the main window again.
                 Assert.True(FormControl.Enabled)
                 Assert.False(FormStatus.Visible)
             End Sub)
        Assert.EndsWith("</gpx>", File.ReadAllText(gpx).Trim())
    End Sub

    <Fact>
    Public Sub BatchModeWritesTheGpxBesideTheSheet()
        Dim sheet As String = Path.Combine(Path.GetTempPath(), "batch.txt")
        File.Copy(SheetFile, sheet, True)
        Dim gpx As String = Path.ChangeExtension(sheet, ".gpx")
        File.Delete(gpx)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NGSGPX.exe")
        ' The program runs under mono with the sheet as its only argument. The loop polls up to
        ' 300 times, 100 ms apart, for the closing tag, and the process is then killed.
        Using prog As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & sheet & """") With {.UseShellExecute = False})
            For i As Integer = 1 To 300
                If File.Exists(gpx) AndAlso File.ReadAllText(gpx).Contains("</gpx>") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            prog.Kill()
        End Using
        ' KK1259 is the first sheet in the file, so it is the first wpt name.
        Assert.Equal("KK1259", XDocument.Load(gpx).Descendants().First(Function(x) x.Name.LocalName = "name" AndAlso x.Parent.Name.LocalName = "wpt").Value)
    End Sub
End Class
