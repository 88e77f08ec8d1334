Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests share the program's forms: they are closed on their own thread after the last test,
''' before the test domain is unloaded.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramClose)
End Class

Public Class ProgramClose
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub()
                 FormStatus.Dispose()
                 FormSettings.Dispose()
                 FormControl.Close()
                 Application.ExitThread()
             End Sub)
    End Sub
End Class

''' <summary>
''' Starts the program as mdl_Main.main does before its message loop (the fonts, then the three
''' forms), on a thread of its own that runs the loop, so that the tests drive the forms as a
''' person would.
''' </summary>
Module Program
    Private ui As Thread
    Public ReadOnly SheetFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sheet.txt")

    Public Sub OnUi(ByVal work As Action)
        If ui Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            ui = New Thread(Sub()
                                Try
                                    fntSegoe = GetFont(New String() {"res_fonSegoeUI.TTF"})
                                    fntSegoeB = GetFont(New String() {"res_fonSegoeUI_B.TTF"})
                                    fntSegoeI = GetFont(New String() {"res_fonSegoeUI_I.TTF"})
                                    fntSegoeBI = GetFont(New String() {"res_fonSegoeUI_BI.TTF"})
                                    FormControl = New frm_Control
                                    FormSettings = New frm_Settings
                                    FormStatus = New frm_Status
                                    FormControl.Show()
                                Finally
                                    ready.Set()
                                End Try
                                Application.Run()
                            End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            ready.WaitOne()
        End If
        FormControl.Invoke(work)
    End Sub

    ''' <summary>
    ''' Waits until the status window's button turns to Close, as it does at the end of a run.
    ''' </summary>
    Public Sub WaitForRun()
        Dim running As Boolean = True
        For i As Integer = 1 To 300
            Thread.Sleep(100)
            OnUi(Sub() running = CBool(FormStatus.btnCloseCancel.Tag))
            If Not running Then Exit For
        Next
        Assert.False(running, "the run did not finish")
    End Sub
End Module
