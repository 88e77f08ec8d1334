' Showing the status window starts a run of three steps on worker threads and reports their
' progress. VisibleChanged resets GPXMain, builds the found, sheet and writer processors, routes
' RunProgress to UpdateStatus and RunFinished to RunStep, then starts step 1; the number a
' processor raises selects the next step. UpdateStatus marshals worker calls onto the window's
' thread. Cancel raises Abort_Thread, interrupts and joins each live worker, then marks the window
' aborted; the button's Tag is True while it means Cancel.
Option Explicit On
Option Strict On
Option Infer Off
Imports System.Threading
Imports System.Drawing.Text

Public Class frm_Status
    ''' <summary>
    ''' Threads are kept so Cancel can interrupt and join whichever step is still running.
    ''' </summary>
    Public thread_ProcessFound As Thread
    Public thread_ProcessSheet As Thread
    Public thread_ProcessWrite As Thread
    ' Declaration of various Processes
    Public ProcessSheet As PrcParseSheets
    Public ProcessOutput As PrcParseWrite
    Public ProcessFound As PrcParseFound
    ' Declare the Delegate for StatusUpdate
    Public Delegate Sub UpdateStatus_Callback(ByRef Status As StatusUpdateArgs)

    ' Public Flag for the Progress Bar Update
    Public Shared Abort_Thread As Boolean = False
    ''' <summary>
    ''' Abort_Thread is True only while Cancel stops the workers; Ok2Upd is False while a worker's
    ''' update waits on the window's thread.
    ''' </summary>
    Public Shared Ok2Upd As Boolean = True
    ' Start of the current run, for the time taken
    Private startTime As Date

#Region "Form Specific Code"

    ''' <summary>
    ''' After designer setup the private fonts replace those of every child control, and
    ''' VisibleChanged is hooked because becoming visible starts a run.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.CacheText Or
            ControlStyles.OptimizedDoubleBuffer, True)

        mdl_Main.ChangeFont(Me)
        AddHandler Me.VisibleChanged, AddressOf _frm_Status_VisChanged
    End Sub
    Private Sub _btnCloseCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseCancel.Click
        ' Check Abort Flag
        Dim AbortFlag As Boolean = CBool(btnCloseCancel.Tag)
        ' A Nothing Tag converts to False and takes the close branch.
        If AbortFlag = True Then
            ' Ask user for confirmation
            Dim msgResult As MsgBoxResult = MsgBox("Are you sure you want to cancel processing?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "Abort?")

            If msgResult = MsgBoxResult.Yes Then

                ' Disabling the button keeps a second click from starting another cancel while the
                ' joins below block.
                Me.btnCloseCancel.Enabled = False
                Me.btnCloseCancel.Text = "Stopping..."
                Abort_Thread = True

                ' Interrupt raises ThreadInterruptedException in a worker only once it blocks,
                ' waits or sleeps; RunGuarded swallows it, and Join holds the window until the
                ' thread ends. A step not started yet is skipped.
                If Not thread_ProcessFound Is Nothing Then
                    If thread_ProcessFound.IsAlive Then
                        thread_ProcessFound.Interrupt()
                        thread_ProcessFound.Join()
                    End If
                End If

                If Not thread_ProcessSheet Is Nothing Then
                    If thread_ProcessSheet.IsAlive Then
                        thread_ProcessSheet.Interrupt()
                        thread_ProcessSheet.Join()
                    End If
                End If

                If Not thread_ProcessWrite Is Nothing Then
                    If thread_ProcessWrite.IsAlive Then
                        thread_ProcessWrite.Interrupt()
                        thread_ProcessWrite.Join()
                    End If
                End If

                ' Layout is suspended so the Close state, the aborted heading and the dark red
                ' colours paint together.
                Me.SuspendLayout()
                Me.btnCloseCancel.Enabled = True
                Me.btnCloseCancel.Tag = False
                Me.btnCloseCancel.Text = "&Close"
                Me.lblProcessing.Text &= " --Aborted!"
                Me.barProgress.ForeColor = Color.DarkRed
                Me.lblPercent.ForeColor = Color.DarkRed
                Me.ResumeLayout()

                ' Cleared only after all three joins, so the next run starts without the abort
                ' flag.
                Abort_Thread = False
            End If
        Else
            ' Close the Window
            FormControl.Enabled = True
            FormControl.Cursor = Cursors.Default
            Me.Text = CStr(Me.Tag)
            ' With the control window shown, this window is only hidden for the next run;
            ' otherwise, as when run alone from the command line, closing it ends the application
            ' loop.
            If FormControl.Visible Then
                Me.Hide()
            Else
                Me.Close()
            End If
        End If
    End Sub
    Friend Sub UpdateStatus(ByRef Status As StatusUpdateArgs)
        ' On a worker thread the call re-enters this method through Invoke and takes the Else
        ' branch on the window's thread; the Catch restores Ok2Upd if Invoke throws.
        If Me.InvokeRequired Then
            Ok2Upd = False
            Dim d As New UpdateStatus_Callback(AddressOf Me.UpdateStatus)
            Try
                Me.Invoke(d, New Object() {Status})
            Catch
                Ok2Upd = True
            End Try
        Else

            ' Suspend the Layout
            Me.SuspendLayout()

            ' Update the Status Elements
            If Status.Percentage >= 0 Then
                ' Percentage is in hundredths of a percent: 4570 sets the bar to 4570 and the
                ' label to 45.7%. A negative value leaves both unchanged.
                Me.barProgress.Value = CInt(Status.Percentage)
                Me.lblPercent.Text = (Status.Percentage / 100).ToString("##0.0") & "%"
            End If

            ' The text sub-flags apply only while updFormText is set; step 4 sets it with
            ' updHeadText and updTimeText.
            If Status.updFormText Then

                If Status.updFormTitle Then
                    Me.Text = Status.FormTitle
                End If
                If Status.updTimeText Then
                    Me.lblTime.Text = Status.TimeLine
                End If
                If Status.updProsText Then
                    Dim ProcessLine() As String = Status.ProcessLine
                    Me.lblProgress1.Rtf = ProcessLine(0)
                    Me.lblProgress2.Rtf = ProcessLine(1)
                End If
                If Status.updHeadText Then
                    Me.lblProcessing.Text = Status.TitleLine
                End If
                If Status.updFoundText Then
                    Me.lblFounds.Rtf = Status.FoundLine
                End If

            End If

            If Status.updButton Then
                If Status.IsButtonClose Then
                    Me.btnCloseCancel.Text = "&Close"
                    Me.btnCloseCancel.Tag = False
                Else
                    Me.btnCloseCancel.Text = "&Cancel"
                    Me.btnCloseCancel.Tag = True
                End If
            End If

            ' Resume the Layout
            Me.ResumeLayout()
            Ok2Upd = True
        End If
    End Sub
    ''' <summary>
    ''' Becoming visible starts a run from the program's own state: the found records, then the
    ''' datasheets, then the writer, each on its own thread; hiding starts nothing.
    ''' </summary>
    Private Sub _frm_Status_VisChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Hiding after Close also raises this event and starts nothing.
        If Not Me.Visible Then Exit Sub

        Me.barProgress.ForeColor = SystemColors.HotTrack
        Me.lblPercent.ForeColor = SystemColors.HotTrack
        Dim Status As New StatusUpdateArgs
        Status.Percentage = 0
        Status.updButton = True
        UpdateStatus(Status)

        ' Each run starts from a new GPX, so the bounds of an earlier run are not carried over.
        GPXMain = New GPX
        ' New processors each run, so each gets its handlers attached once.
        ProcessFound = New PrcParseFound(FormSettings.FoundText)
        ProcessSheet = New PrcParseSheets(FormControl.txbInput.Text)
        ProcessOutput = New PrcParseWrite(FormControl.OutFile)
        AddHandler ProcessFound.RunProgress, AddressOf UpdateStatus
        AddHandler ProcessSheet.RunProgress, AddressOf UpdateStatus
        AddHandler ProcessOutput.RunProgress, AddressOf UpdateStatus
        AddHandler ProcessFound.RunFinished, AddressOf RunStep
        AddHandler ProcessSheet.RunFinished, AddressOf RunStep
        AddHandler ProcessOutput.RunFinished, AddressOf RunStep

        startTime = Now
        RunStep(1)
    End Sub
    ''' <summary>
    ''' Starts step nextStep on its own thread: 1 found records, 2 datasheets, 3 writer. Step 4 is
    ''' the end of the run.
    ''' </summary>
    Private Sub RunStep(ByVal nextStep As Integer)
        ' When RunFinished is raised from a worker, step 4's update is marshalled through Invoke.
        Select Case nextStep
            Case 1
                thread_ProcessFound = New Thread(Sub() RunGuarded(AddressOf ProcessFound.Execute))
                thread_ProcessFound.Start()
            Case 2
                thread_ProcessSheet = New Thread(Sub() RunGuarded(AddressOf ProcessSheet.Execute))
                thread_ProcessSheet.Start()
            Case 3
                thread_ProcessWrite = New Thread(Sub() RunGuarded(AddressOf ProcessOutput.Execute))
                thread_ProcessWrite.Start()
            Case 4
                Dim Status As New StatusUpdateArgs
                Status.updButton = True
                Status.IsButtonClose = True
                Status.updFormText = True
                Status.updHeadText = True
                Status.TitleLine = "Finished!"
                Status.updTimeText = True
                ' Ticks are 100-nanosecond units: a 90-second run passes 900,000,000.
                Status.TimeLine = "Time: " & GenerateTimeString(Now.Ticks - startTime.Ticks)
                UpdateStatus(Status)
        End Select
    End Sub
    ''' <summary>
    ''' An exception inside a step is logged and shown on the window's thread; the interrupt sent by
    ''' Cancel only ends the step.
    ''' </summary>
    Private Sub RunGuarded(ByVal stepRun As Action)
        ' Any other exception goes to CaughtException on the window's thread, which logs it, shows
        ' it and exits the application; Invoke keeps the worker waiting meanwhile.
        Try
            stepRun()
        Catch ex As ThreadInterruptedException
        Catch ex As Exception
            Me.Invoke(New Action(Sub() ErrorHand.CaughtException("", ex)))
        End Try
    End Sub
#End Region
End Class
