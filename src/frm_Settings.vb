' Presents a tree-navigated settings dialog whose controls mirror values in My.Settings. The
' constructor gives each tree node an icon and fills the controls through LoadSettings. Selecting
' a node shows the page named in its Tag. A chain of CheckedChanged handlers keeps dependent
' controls enabled only while their parent options are on, and LoadSettings runs that chain itself
' after loading values. OK saves and Cancel reloads from My.Settings, and both only hide the form,
' so the instance and its text properties stay usable afterwards.
Option Explicit On
Imports System.IO

Public Class frm_Settings

    Public Sub New()
        InitializeComponent()

        ' These keys are the names the tree nodes below refer to through ImageKey and
        ' SelectedImageKey, so each string there must match one added here exactly.
        imgList.Images.Add("Program", My.Resources.res_Icons.icoSet_Pgm.ToBitmap)
        imgList.Images.Add("Processing", My.Resources.res_Icons.icoSet_Prc.ToBitmap)
        imgList.Images.Add("Input File", My.Resources.res_Icons.icoSet_PrcInp.ToBitmap)
        imgList.Images.Add("Output File", My.Resources.res_Icons.icoSet_PrcOut.ToBitmap)
        imgList.Images.Add("File", My.Resources.res_Icons.icoSet_Fil.ToBitmap)
        imgList.Images.Add("File Found", My.Resources.res_Icons.icoSet_FilFnd.ToBitmap)
        imgList.Images.Add("File Description", My.Resources.res_Icons.icoSet_FilDes.ToBitmap)

        treeView.HotTracking = True
        treeView.LineColor = Color.Green
        treeView.ImageList = imgList
        treeView.ShowRootLines = True
        treeView.ShowPlusMinus = True

        ' Nodes are looked up by their Name key, so the names used here and in the nested lookups
        ' must match the tree's existing nodes; a missing name returns Nothing and the assignment
        ' throws.
        treeView.Nodes("ndePgm").ImageKey = "Program"
        treeView.Nodes("ndePrc").ImageKey = "Processing"
        treeView.Nodes("ndePrc").Nodes("ndePrcInput").ImageKey = "Input File"
        treeView.Nodes("ndePrc").Nodes("ndePrcOutput").ImageKey = "Output File"
        treeView.Nodes("ndeFil").ImageKey = "File"
        treeView.Nodes("ndeFil").Nodes("ndeFilLong").ImageKey = "File Description"
        treeView.Nodes("ndeFil").Nodes("ndeFilShort").ImageKey = "File Description"
        treeView.Nodes("ndeFil").Nodes("ndeFilFound").ImageKey = "File Found"

        ' Setting the selected key as well keeps each node showing the same icon when it is
        ' selected.
        treeView.Nodes("ndePgm").SelectedImageKey = "Program"
        treeView.Nodes("ndePrc").SelectedImageKey = "Processing"
        treeView.Nodes("ndePrc").Nodes("ndePrcInput").SelectedImageKey = "Input File"
        treeView.Nodes("ndePrc").Nodes("ndePrcOutput").SelectedImageKey = "Output File"
        treeView.Nodes("ndeFil").SelectedImageKey = "File"
        treeView.Nodes("ndeFil").Nodes("ndeFilLong").SelectedImageKey = "File Description"
        treeView.Nodes("ndeFil").Nodes("ndeFilShort").SelectedImageKey = "File Description"
        treeView.Nodes("ndeFil").Nodes("ndeFilFound").SelectedImageKey = "File Found"

        LoadSettings()

        ChangeFont(Me)

    End Sub

#Region "Tree Functions"
    ''' <summary>
    ''' The node's Tag holds the Name of the matching page inside mpPages, so a node and its page
    ''' are linked only through that string.
    ''' </summary>
    Private Sub treeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeView.AfterSelect
        Dim PageName As String = CStr(e.Node.Tag)
        Dim elem_Page As Controls.MultiPanePage = DirectCast(mpPages.Controls(PageName), Controls.MultiPanePage)

        mpPages.SelectedPage = elem_Page

    End Sub
#End Region

#Region "Load/Save"
    ''' <summary>
    ''' Copies every control back into its My.Settings value, then persists them all with one Save
    ''' at the end.
    ''' </summary>
    Friend Sub SaveSettings()

        My.Settings.pgmVisualStyles = chkPgm_UseVisualStyles.Checked
        My.Settings.pgmUnknownName = txbPgm_Unknown.Text

        My.Settings.pgmFigureTime = chkPrc_FigureTime.Checked
        My.Settings.pgmAutoGenerateOutputFilename = chkPrc_GenerateFilename.Checked

        My.Settings.inUseDatabaseDate = chkPrcIn_DBDate.Checked
        My.Settings.inTransNonPub = chkPrcIn_TransNonPub.Checked
        My.Settings.pgmNGSInitials = chkPrcIn_UseNGSInitials.Checked
        My.Settings.pgmNGSUserInitials = txbPrcIn_NGSInitials.Text
        My.Settings.pgmGCUserName = txbPrcIn_GCUserName.Text
        ' Val reads the leading number and ignores the rest, so "123abc" gives 123 and "abc" gives
        ' 0, and CInt rounds a fraction, so "12.6" gives 13; a number outside the Integer range
        ' throws OverflowException.
        My.Settings.pgmGCUserID = CInt(Val(txbPrcIn_GCUserID.Text))
        My.Settings.inMarkFTF = chkPrcIn_MarkFTF.Checked

        My.Settings.outUseReferenceApprox = chkPrcOut_UseApproxMarks.Checked
        My.Settings.outUpdateRefFromMain = chkPrcOut_UpdateFromMain.Checked
        My.Settings.outUseReference = chkPrcOut_UseReferenceMarks.Checked
        My.Settings.outAltInU2 = chkPrcOut_AltInU2.Checked
        My.Settings.outAltInFeet = chkPrcOut_AltInFeet.Checked
        My.Settings.outUseLogs = chkPrcOut_UseLogs.Checked
        My.Settings.outLogDestroyed = chkPrcOut_MarkDestroyed.Checked
        My.Settings.outDesMarkFound = chkPrcOut_DestroyedMarkFound.Checked
        My.Settings.outUseOldAssignment = chkPrcOut_UseOldAssignments.Checked

        My.Settings.outUseTypeIcon = chkPrcOut_UseTypeField.Checked
        My.Settings.outCountyInCountry = chkPrcOut_CountyInCountry.Checked
        My.Settings.outUseGSAKURI = chkPrcOut_UseGSAKURI.Checked
        My.Settings.outUpdateCoords = chkUpdateCoords.Checked
        My.Settings.outMarkCorrected = chkMarkCorrected.Checked

        ' An index of -1 means the box holds typed text rather than a list entry, so the text is
        ' stored as a custom URL under id -1, which LoadURLBox later turns back into an entry.
        If cmbPrcOut_URL.SelectedIndex = -1 Then
            My.Settings.outURLId = -1
            My.Settings.outURL = cmbPrcOut_URL.Text
        Else
            ' The items are URLcmb objects read through late binding, so Index and URL are
            ' resolved when the line runs.
            My.Settings.outURLId = CInt(cmbPrcOut_URL.Items(cmbPrcOut_URL.SelectedIndex).Index)
            My.Settings.outURL = CStr(cmbPrcOut_URL.Items(cmbPrcOut_URL.SelectedIndex).URL)
        End If

        My.Settings.filRememberDesc = chkFil_RememberDesc.Checked
        My.Settings.Fil_RememberFound = chkFil_RememberFound.Checked

        My.Settings.filConvCRLFBr = chkFil_ConvCRToBR.Checked

        ' When remembering is off, the stored description values are blanked, so the next load
        ' starts empty; the text boxes keep their contents for the rest of this session.
        If chkFil_RememberDesc.Checked = True Then
            My.Settings.FilSht_ShortDesc = txbFilSht_DescriptionText.Text
            My.Settings.FilSht_HasHTML = chkFilSht_HasHTML.Checked
            My.Settings.FilLng_LongDesc = txbFilLng_DescriptionText.Text
            My.Settings.FilLng_HasHTML = chkFilLng_HasHTML.Checked
        Else
            My.Settings.FilSht_ShortDesc = ""
            My.Settings.FilSht_HasHTML = False
            My.Settings.FilLng_LongDesc = ""
            My.Settings.FilLng_HasHTML = False
        End If

        If chkFil_RememberFound.Checked = True Then
            My.Settings.FilFnd_Found = txbFilFnd_Description.Text
        Else
            My.Settings.FilFnd_Found = ""
        End If

        My.Settings.outIgnFounds = chkFilFnd_IgnFounds.Checked
        My.Settings.outIgnNotFounds = chkFilFnd_IgnNotFounds.Checked
        My.Settings.outIgnDestroyed = chkFilFnd_IgnDestroyed.Checked

        My.Settings.Save()

    End Sub
    ''' <summary>
    ''' Fills each control from My.Settings, then calls the CheckedChanged handlers directly,
    ''' because those events fire only when Checked actually changes and the Enabled states would
    ''' otherwise stay as they were.
    ''' </summary>
    Friend Sub LoadSettings()

        txbPrcIn_GCUserName.Text = My.Settings.pgmGCUserName
        txbPrcIn_GCUserID.Text = My.Settings.pgmGCUserID.ToString
        chkPgm_UseVisualStyles.Checked = My.Settings.pgmVisualStyles
        txbPgm_Unknown.Text = My.Settings.pgmUnknownName

        chkPrc_FigureTime.Checked = My.Settings.pgmFigureTime
        chkPrc_GenerateFilename.Checked = My.Settings.pgmAutoGenerateOutputFilename

        chkPrcIn_DBDate.Checked = My.Settings.inUseDatabaseDate
        chkPrcIn_TransNonPub.Checked = My.Settings.inTransNonPub
        chkPrcIn_UseNGSInitials.Checked = My.Settings.pgmNGSInitials
        chkPrcIn_MarkFTF.Checked = My.Settings.inMarkFTF
        txbPrcIn_NGSInitials.Text = My.Settings.pgmNGSUserInitials

        ' The handler is called with the checkbox as sender because each handler casts sender to
        ' CheckBox.
        _chkPrcIn_UseNGSInitials_CheckedChanged(chkPrcIn_UseNGSInitials, Nothing)

        chkPrcOut_UseApproxMarks.Checked = My.Settings.outUseReferenceApprox
        chkPrcOut_UpdateFromMain.Checked = My.Settings.outUpdateRefFromMain
        chkPrcOut_UseReferenceMarks.Checked = My.Settings.outUseReference
        chkPrcOut_AltInU2.Checked = My.Settings.outAltInU2
        chkPrcOut_AltInFeet.Checked = My.Settings.outAltInFeet
        chkPrcOut_UseLogs.Checked = My.Settings.outUseLogs
        chkPrcOut_UseTypeField.Checked = My.Settings.outUseTypeIcon
        chkPrcOut_CountyInCountry.Checked = My.Settings.outCountyInCountry
        chkPrcOut_MarkDestroyed.Checked = My.Settings.outLogDestroyed
        chkPrcOut_UseGSAKURI.Checked = My.Settings.outUseGSAKURI
        chkUpdateCoords.Checked = My.Settings.outUpdateCoords
        chkMarkCorrected.Checked = My.Settings.outMarkCorrected

        ' The reference-marks handler cascades through UpdateFromMain to UpdateCoords, so it has
        ' to run after chkUpdateCoords and chkMarkCorrected are loaded above.
        _chkPrcOut_UseReferenceMarks_CheckedChanged(chkPrcOut_UseReferenceMarks, Nothing)
        _chkPrcOut_UseLogs_CheckedChanged(chkPrcOut_UseLogs, Nothing)

        ' Its Enabled state was already set by the UseLogs cascade just above, so only the value
        ' is loaded here.
        chkPrcOut_DestroyedMarkFound.Checked = My.Settings.outDesMarkFound
        chkPrcOut_UseOldAssignments.Checked = My.Settings.outUseOldAssignment
        _chkPrcOut_UseOldAss_CheckedChanged(chkPrcOut_UseOldAssignments, Nothing)

        ' Rebuilds the list before selecting, so the selection matches the saved outURLId.
        LoadURLBox()

        chkFil_RememberDesc.Checked = My.Settings.filRememberDesc
        chkFil_RememberFound.Checked = My.Settings.Fil_RememberFound

        chkFil_ConvCRToBR.Checked = My.Settings.filConvCRLFBr

        txbFilSht_DescriptionText.Text = My.Settings.FilSht_ShortDesc
        chkFilSht_HasHTML.Checked = My.Settings.FilSht_HasHTML
        txbFilLng_DescriptionText.Text = My.Settings.FilLng_LongDesc
        chkFilLng_HasHTML.Checked = My.Settings.FilLng_HasHTML
        txbFilFnd_Description.Text = My.Settings.FilFnd_Found

        chkFilFnd_IgnFounds.Checked = My.Settings.outIgnFounds
        chkFilFnd_IgnNotFounds.Checked = My.Settings.outIgnNotFounds
        chkFilFnd_IgnDestroyed.Checked = My.Settings.outIgnDestroyed

    End Sub
    ''' <summary>
    ''' Always adds the two fixed entries with ids 1 and 2, plus the saved custom URL as id -1 when
    ''' that is the stored choice, then selects the entry whose Index equals outURLId. For example,
    ''' an id of 2 selects position 1, and an id of -1 selects the added third entry, whose display
    ''' text is the URL itself.
    ''' </summary>
    Private Sub LoadURLBox()

        cmbPrcOut_URL.Items.Clear()
        cmbPrcOut_URL.Items.Add(New URLcmb(1, My.Settings.pgmURL_NGS, "NGS Datasheet"))
        cmbPrcOut_URL.Items.Add(New URLcmb(2, My.Settings.pgmURL_GC, "Geocaching Page"))

        If My.Settings.outURLId = -1 Then
            cmbPrcOut_URL.Items.Add(New URLcmb(-1, My.Settings.outURL, My.Settings.outURL))
        End If

        ' When no entry matches the saved id, nothing is selected, because Clear has reset the
        ' selection to -1.
        For i As Integer = 0 To cmbPrcOut_URL.Items.Count - 1
            If My.Settings.outURLId = cmbPrcOut_URL.Items(i).Index Then
                cmbPrcOut_URL.SelectedIndex = i
            End If
        Next

    End Sub
#End Region

#Region "Control Events"
    ''' <summary>
    ''' The first link of the chain: the two sub-options follow this box, then the handler passes
    ''' the change on to the UpdateFromMain dependents.
    ''' </summary>
    Private Sub _chkPrcOut_UseReferenceMarks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles chkPrcOut_UseReferenceMarks.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        chkPrcOut_UpdateFromMain.Enabled = chk.Checked
        chkPrcOut_UseApproxMarks.Enabled = chk.Checked

        _chkPrcOut_UpdateFromMain_CheckedChanged(chkPrcOut_UpdateFromMain, Nothing)

    End Sub
    ''' <summary>
    ''' One handler serves all three picture boxes and chooses the target text box and HTML checkbox
    ''' by the sender's Name.
    ''' </summary>
    Private Sub _picFil_SelectFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles picFilShort.Click, picFilLong.Click, picFilFound.Click

        Dim pic As PictureBox = DirectCast(sender, PictureBox)
        Dim txb As New TextBox
        ' These start as new unattached controls, so the Found box, which sets no HTML checkbox,
        ' writes its HTML flag to a checkbox that isn't on the form and shows no effect.
        Dim chkHTML As New CheckBox
        Dim msgResults As MsgBoxResult

        Select Case pic.Name
            Case "picFilShort"
                dlgOpenFile.Title = "Select Short Description Template"
                txb = txbFilSht_DescriptionText
                chkHTML = chkFilSht_HasHTML
            Case "picFilLong"
                dlgOpenFile.Title = "Select Long Description Template"
                txb = txbFilLng_DescriptionText
                chkHTML = chkFilLng_HasHTML
            Case "picFilFound"
                dlgOpenFile.Title = "Select Found File"
                txb = txbFilFnd_Description
        End Select

        ' Starting at Yes means an empty text box opens the dialog without asking first.
        msgResults = MsgBoxResult.Yes

        If txb.Text <> "" Then
            msgResults = MsgBox("Selecting a file will clear out anything you previously had. Continue?", _
                                MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Continue?")
        End If

        If msgResults = MsgBoxResult.Yes Then
            ' Clearing FileName first means a cancelled dialog leaves it empty, so the check below
            ' skips it instead of reusing an earlier pick; the dialog's return value is not used.
            dlgOpenFile.FileName = ""
            dlgOpenFile.ShowDialog()
        End If

        If msgResults = MsgBoxResult.Yes AndAlso dlgOpenFile.FileName <> "" Then
            txb.Text = dlgOpenFile.FileName
            ' Both ".htm" and ".html" contain "htm" and tick the HTML box; any other extension
            ' leaves the box as it was rather than clearing it. Only the file path goes into the
            ' text box.
            If Path.GetExtension(dlgOpenFile.FileName).ToLower.Contains("htm") Then
                chkHTML.Checked = True
            End If
            txb.WordWrap = True
        End If

    End Sub
    ''' <summary>
    ''' Enables the mark-destroyed option only while logs are used, then updates the option that
    ''' depends on it.
    ''' </summary>
    Private Sub _chkPrcOut_UseLogs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles chkPrcOut_UseLogs.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        chkPrcOut_MarkDestroyed.Enabled = chk.Checked

        _chkPrcOut_MarkDestroyed_CheckedChanged(chkPrcOut_MarkDestroyed, Nothing)

    End Sub
    ''' <summary>
    ''' Each dependent needs this box both checked and enabled, so turning off UseReferenceMarks
    ''' also disables UseGSAKURI, UpdateCoords and, through the next call, MarkCorrected, even if
    ''' this box stays checked.
    ''' </summary>
    Private Sub _chkPrcOut_UpdateFromMain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles chkPrcOut_UpdateFromMain.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        chkPrcOut_UseGSAKURI.Enabled = (chk.Checked And chk.Enabled)
        chkUpdateCoords.Enabled = (chk.Checked And chk.Enabled)

        _chkUpdateCoords_CheckedChanged(chkUpdateCoords, Nothing)

    End Sub
    ''' <summary>
    ''' The initials, user name, user ID and MarkFTF controls are only editable while this option is
    ''' on.
    ''' </summary>
    Private Sub _chkPrcIn_UseNGSInitials_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles chkPrcIn_UseNGSInitials.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        txbPrcIn_NGSInitials.Enabled = chk.Checked
        txbPrcIn_GCUserID.Enabled = chk.Checked
        txbPrcIn_GCUserName.Enabled = chk.Checked
        chkPrcIn_MarkFTF.Enabled = chk.Checked

        ' An empty initials box gets the focus so the user sees it needs filling in.
        If txbPrcIn_NGSInitials.Text = "" Then txbPrcIn_NGSInitials.Focus()

    End Sub
    ''' <summary>
    ''' Highlights a clickable picture box while the mouse is over it; _UnHighlightPicBox reverses
    ''' this.
    ''' </summary>
    Private Sub _HighlightPicBox(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles picFilShort.MouseEnter, picFilLong.MouseEnter, picFilFound.MouseEnter

        Dim pic As PictureBox = DirectCast(sender, PictureBox)

        pic.BackColor = SystemColors.Highlight

    End Sub
    Private Sub _UnHighlightPicBox(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles picFilShort.MouseLeave, picFilLong.MouseLeave, picFilFound.MouseLeave

        Dim pic As PictureBox = DirectCast(sender, PictureBox)

        pic.BackColor = Color.Transparent

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the text box's current text rather than the stored setting, so it includes unsaved
    ''' edits until Cancel reloads the controls.
    ''' </summary>
    Public ReadOnly Property FoundText() As String
        Get
            Return txbFilFnd_Description.Text
        End Get
    End Property
    Public ReadOnly Property ShortText() As String
        Get
            Return txbFilSht_DescriptionText.Text
        End Get
    End Property
    Public ReadOnly Property LongText() As String
        Get
            Return txbFilLng_DescriptionText.Text
        End Get
    End Property
#End Region

#Region "Buttons"
    ''' <summary>
    ''' After asking for confirmation, resets My.Settings and then calls LoadSettings so the
    ''' controls and their enabled states show the default values.
    ''' </summary>
    Private Sub btn_Defaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Defaults.Click

        Dim msgReset As MsgBoxResult

        msgReset = MsgBox("Are you sure you want to reset all settings to default?", _
                          MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Reset?")

        If msgReset = MsgBoxResult.Yes Then
            My.Settings.Reset()
            LoadSettings()
        End If

    End Sub
    ''' <summary>
    ''' Hide rather than Close keeps the form and its controls alive, so the same instance can be
    ''' shown again and its text properties still read.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click

        SaveSettings()
        Hide()

    End Sub
    ''' <summary>
    ''' Reloading from My.Settings throws away any edits made since the last save before the form is
    ''' hidden.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click

        LoadSettings()
        Hide()

    End Sub
#End Region

    ''' <summary>
    ''' The last link of the reference-marks chain; MarkCorrected needs UpdateCoords both checked
    ''' and enabled, so it is off whenever any box above it in the chain is off.
    ''' </summary>
    Private Sub _chkUpdateCoords_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles chkUpdateCoords.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        chkMarkCorrected.Enabled = (chk.Checked And chk.Enabled)

    End Sub
    ''' <summary>
    ''' DestroyedMarkFound needs this box both checked and enabled, so turning off UseLogs disables
    ''' it too.
    ''' </summary>
    Private Sub _chkPrcOut_MarkDestroyed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles chkPrcOut_MarkDestroyed.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        chkPrcOut_DestroyedMarkFound.Enabled = (chk.Checked And chk.Enabled)

    End Sub
    ''' <summary>
    ''' The four output-field options are editable only while the old assignments option is on; this
    ''' handler has no further dependents.
    ''' </summary>
    Private Sub _chkPrcOut_UseOldAss_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
              Handles chkPrcOut_UseOldAssignments.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        chkPrcOut_UseTypeField.Enabled = chk.Checked
        chkPrcOut_CountyInCountry.Enabled = chk.Checked
        chkPrcOut_AltInFeet.Enabled = chk.Checked
        chkPrcOut_AltInU2.Enabled = chk.Checked

    End Sub
End Class
