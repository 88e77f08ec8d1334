' Each of the three public handlers, for AppDomain unhandled exceptions, caught exceptions and
' Windows Forms thread exceptions, takes the same path: append a timestamped entry to error.log
' beside the executable, show a critical message box, then end the application. The log is written
' before the modal box, so the entry exists while the box waits.
Option Explicit On
Option Strict On
Option Infer Off
Module ErrorHand
    ' Unhandled Exceptions
    Public Sub UnHandException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Dim ex As Exception = CType(e.ExceptionObject, Exception)
        WriteToLogFile("", ex)
        DisplayErrorDiag("", ex)
        System.Windows.Forms.Application.Exit()
    End Sub
    ' Caught Exceptions
    Public Sub CaughtException(ByVal sender As Object, ByVal ex As Exception)
        ' The sender carries extra text shown under the exception message; the status window
        ' passes an empty string.
        Dim strMessage As String = CStr(sender)
        WriteToLogFile(strMessage, ex)
        DisplayErrorDiag(strMessage, ex)
        System.Windows.Forms.Application.Exit()
    End Sub
    ' ThreadException
    Public Sub ThreadUnHandException(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        Dim ex As Exception = e.Exception
        WriteToLogFile("", ex)
        DisplayErrorDiag("", ex)
        System.Windows.Forms.Application.Exit()
    End Sub

    ' Write the Exception Message to the Log File
    Private Sub WriteToLogFile(ByVal strMessage As String, ByVal Ex As Exception)
        ' Define LogFile Name
        Dim LogFileName As String = System.Windows.Forms.Application.StartupPath & "\error.log"
        ' Create LogFile Object
        Dim LogFile As New System.IO.StreamWriter(LogFileName, True)
        ' Write LogFile
        With LogFile
            ' The writer opens error.log in append mode, so earlier entries are kept; each entry
            ' starts after two blank lines and has asterisk rows around a 24-hour timestamp.
            .Write(vbCrLf + vbCrLf)
            .Write("***************" + vbCrLf + Format(Now, "MM/dd/yyyy HH:mm:ss") + vbCrLf + "***************" + vbCrLf)
            .Write(Ex.Source + vbCrLf)
            .Write(Ex.Message + vbCrLf)
            .Write(Ex.StackTrace + vbCrLf)
            ' The PID and line being parsed are read from PrcParseSheets, tying the entry to the
            ' datasheet record in progress.
            .Write("Processing PID (Line): " & PrcParseSheets.currentPID & " (" & PrcParseSheets.currentPIDLine & ")" + vbCrLf)
            .Write("***************" + vbCrLf)
            .Flush()
            .Close()
        End With
    End Sub
    ' Display the Error Exception Message to the User
    Private Sub DisplayErrorDiag(ByVal strMessage As String, ByVal ex As Exception)
        ' Call the Message Box
        MsgBox("There was an error processing your datasheet:" & vbCrLf & ex.Message + vbCrLf + strMessage, MsgBoxStyle.Critical, "Error!")
    End Sub
End Module
