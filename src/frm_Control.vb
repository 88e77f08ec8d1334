Imports System.IO

''' <summary>
''' The main window: picks the datasheet file and the GPX file, starts the conversion through
''' FormStatus, and opens the settings and about dialogs.
''' </summary>
Public Class frm_Control

    Public Sub New()
        InitializeComponent()

        Me.Text = strVerString

        ChangeFont(Me)

    End Sub

    ''' <summary>
    ''' The input's path and name with the extension .gpx.
    ''' </summary>
    Public Function GenerateOutputFilename(ByVal inputFile As String) As String
        Return Path.ChangeExtension(inputFile, ".gpx")
    End Function

    Public ReadOnly Property OutFile() As String
        Get
            Return txbOutput.Text
        End Get
    End Property

    Private Sub txbInput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbInput.TextChanged
        If My.Settings.pgmAutoGenerateOutputFilename AndAlso txbInput.Text <> "" Then
            txbOutput.Text = GenerateOutputFilename(txbInput.Text)
        End If
    End Sub

    Private Sub btnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInput.Click
        If dlgOpenFile.ShowDialog(Me) = DialogResult.OK Then txbInput.Text = dlgOpenFile.FileName
    End Sub

    Private Sub btnOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutput.Click
        If dlgSaveFile.ShowDialog(Me) = DialogResult.OK Then txbOutput.Text = dlgSaveFile.FileName
    End Sub

    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        If Not File.Exists(txbInput.Text) Then
            MsgBox("Error: The file specified cannot be opened.", MsgBoxStyle.Critical, "NGS»GPX - Error")
            Exit Sub
        End If

        ' The status window runs the conversion; closing it enables this window again.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        FormStatus.Show(Me)
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        FormSettings.ShowDialog(Me)
        ' The dialog ends by hiding itself, and Mono then leaves this window disabled.
        Me.Enabled = True
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Using About As New frm_About
            About.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
