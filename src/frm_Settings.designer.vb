<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ndePgm As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Program")
        Dim ndePrcInput As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Input")
        Dim ndePrcOutput As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Output")
        Dim ndePrc As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Processing", New System.Windows.Forms.TreeNode() {ndePrcInput, ndePrcOutput})
        Dim ndeFilShort As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short Description")
        Dim ndeFilLong As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Long Description")
        Dim ndeFilFound As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Found Logs")
        Dim ndeFil As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Files", New System.Windows.Forms.TreeNode() {ndeFilShort, ndeFilLong, ndeFilFound})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Settings))
        Me.splButtons = New System.Windows.Forms.SplitContainer
        Me.splTree = New System.Windows.Forms.SplitContainer
        Me.treeView = New System.Windows.Forms.TreeView
        Me.mpPages = New NGSGPX.Controls.MultiPaneControl
        Me.pagePrc = New NGSGPX.Controls.MultiPanePage
        Me.grpPrcFigureTime = New System.Windows.Forms.GroupBox
        Me.chkPrc_FigureTime = New System.Windows.Forms.CheckBox
        Me.grpPrcFileNaming = New System.Windows.Forms.GroupBox
        Me.chkPrc_GenerateFilename = New System.Windows.Forms.CheckBox
        Me.lblID2 = New System.Windows.Forms.Label
        Me.pagePgm = New NGSGPX.Controls.MultiPanePage
        Me.gpbPgmUnknownName = New System.Windows.Forms.GroupBox
        Me.lblUnknownName = New System.Windows.Forms.Label
        Me.txbPgm_Unknown = New System.Windows.Forms.TextBox
        Me.grpPgmUseVisualStyle = New System.Windows.Forms.GroupBox
        Me.chkPgm_UseVisualStyles = New System.Windows.Forms.CheckBox
        Me.lblID1 = New System.Windows.Forms.Label
        Me.pagePrcInput = New NGSGPX.Controls.MultiPanePage
        Me.lblID3 = New System.Windows.Forms.Label
        Me.grpPrcInputStationRecoveries = New System.Windows.Forms.GroupBox
        Me.chkPrcIn_MarkFTF = New System.Windows.Forms.CheckBox
        Me.lblGCUserID = New System.Windows.Forms.Label
        Me.txbPrcIn_GCUserID = New System.Windows.Forms.MaskedTextBox
        Me.lblGCUserName = New System.Windows.Forms.Label
        Me.txbPrcIn_GCUserName = New System.Windows.Forms.TextBox
        Me.txbPrcIn_NGSInitials = New System.Windows.Forms.TextBox
        Me.chkPrcIn_UseNGSInitials = New System.Windows.Forms.CheckBox
        Me.grpPrcInDatasheets = New System.Windows.Forms.GroupBox
        Me.chkPrcIn_TransNonPub = New System.Windows.Forms.CheckBox
        Me.chkPrcIn_DBDate = New System.Windows.Forms.CheckBox
        Me.pagePrcOutput = New NGSGPX.Controls.MultiPanePage
        Me.gpbPrcOutputOutputFields = New System.Windows.Forms.GroupBox
        Me.chkPrcOut_UseOldAssignments = New System.Windows.Forms.CheckBox
        Me.lblURL = New System.Windows.Forms.Label
        Me.cmbPrcOut_URL = New System.Windows.Forms.ComboBox
        Me.chkPrcOut_CountyInCountry = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_UseTypeField = New System.Windows.Forms.CheckBox
        Me.grpPrcOutputAltitude = New System.Windows.Forms.GroupBox
        Me.chkPrcOut_AltInU2 = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_AltInFeet = New System.Windows.Forms.CheckBox
        Me.grpPrcOutputStationRecoveries = New System.Windows.Forms.GroupBox
        Me.chkPrcOut_DestroyedMarkFound = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_MarkDestroyed = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_UseLogs = New System.Windows.Forms.CheckBox
        Me.grpPrcOutputReferenceMarks = New System.Windows.Forms.GroupBox
        Me.chkUpdateCoords = New System.Windows.Forms.CheckBox
        Me.chkMarkCorrected = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_UseGSAKURI = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_UpdateFromMain = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_UseApproxMarks = New System.Windows.Forms.CheckBox
        Me.chkPrcOut_UseReferenceMarks = New System.Windows.Forms.CheckBox
        Me.lblID4 = New System.Windows.Forms.Label
        Me.pageFil = New NGSGPX.Controls.MultiPanePage
        Me.lblID5 = New System.Windows.Forms.Label
        Me.gpbFilTokens = New System.Windows.Forms.GroupBox
        Me.chkFil_ConvCRToBR = New System.Windows.Forms.CheckBox
        Me.grpFilFileSettings = New System.Windows.Forms.GroupBox
        Me.chkFil_RememberFound = New System.Windows.Forms.CheckBox
        Me.chkFil_RememberDesc = New System.Windows.Forms.CheckBox
        Me.pageFilShort = New NGSGPX.Controls.MultiPanePage
        Me.gpbFilShortShortDesc = New System.Windows.Forms.GroupBox
        Me.picFilShort = New System.Windows.Forms.PictureBox
        Me.chkFilSht_HasHTML = New System.Windows.Forms.CheckBox
        Me.txbFilSht_DescriptionText = New System.Windows.Forms.TextBox
        Me.lblID6 = New System.Windows.Forms.Label
        Me.pageFilLong = New NGSGPX.Controls.MultiPanePage
        Me.lblID7 = New System.Windows.Forms.Label
        Me.grpFilLongLongDesc = New System.Windows.Forms.GroupBox
        Me.picFilLong = New System.Windows.Forms.PictureBox
        Me.chkFilLng_HasHTML = New System.Windows.Forms.CheckBox
        Me.txbFilLng_DescriptionText = New System.Windows.Forms.TextBox
        Me.pageFilFound = New NGSGPX.Controls.MultiPanePage
        Me.lblID8 = New System.Windows.Forms.Label
        Me.gpbFilFoundFoundText = New System.Windows.Forms.GroupBox
        Me.gpbFilFoundDoNotProcess = New System.Windows.Forms.GroupBox
        Me.chkFilFnd_IgnDestroyed = New System.Windows.Forms.CheckBox
        Me.chkFilFnd_IgnNotFounds = New System.Windows.Forms.CheckBox
        Me.chkFilFnd_IgnFounds = New System.Windows.Forms.CheckBox
        Me.picFilFound = New System.Windows.Forms.PictureBox
        Me.txbFilFnd_Description = New System.Windows.Forms.TextBox
        Me.btn_OK = New System.Windows.Forms.Button
        Me.btn_Defaults = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.splButtons.Panel1.SuspendLayout()
        Me.splButtons.Panel2.SuspendLayout()
        Me.splButtons.SuspendLayout()
        Me.splTree.Panel1.SuspendLayout()
        Me.splTree.Panel2.SuspendLayout()
        Me.splTree.SuspendLayout()
        Me.mpPages.SuspendLayout()
        Me.pagePrc.SuspendLayout()
        Me.grpPrcFigureTime.SuspendLayout()
        Me.grpPrcFileNaming.SuspendLayout()
        Me.pagePgm.SuspendLayout()
        Me.gpbPgmUnknownName.SuspendLayout()
        Me.grpPgmUseVisualStyle.SuspendLayout()
        Me.pagePrcInput.SuspendLayout()
        Me.grpPrcInputStationRecoveries.SuspendLayout()
        Me.grpPrcInDatasheets.SuspendLayout()
        Me.pagePrcOutput.SuspendLayout()
        Me.gpbPrcOutputOutputFields.SuspendLayout()
        Me.grpPrcOutputAltitude.SuspendLayout()
        Me.grpPrcOutputStationRecoveries.SuspendLayout()
        Me.grpPrcOutputReferenceMarks.SuspendLayout()
        Me.pageFil.SuspendLayout()
        Me.gpbFilTokens.SuspendLayout()
        Me.grpFilFileSettings.SuspendLayout()
        Me.pageFilShort.SuspendLayout()
        Me.gpbFilShortShortDesc.SuspendLayout()
        CType(Me.picFilShort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageFilLong.SuspendLayout()
        Me.grpFilLongLongDesc.SuspendLayout()
        CType(Me.picFilLong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageFilFound.SuspendLayout()
        Me.gpbFilFoundFoundText.SuspendLayout()
        Me.gpbFilFoundDoNotProcess.SuspendLayout()
        CType(Me.picFilFound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'splButtons
        '
        Me.splButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splButtons.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.splButtons.Location = New System.Drawing.Point(0, 0)
        Me.splButtons.Name = "splButtons"
        Me.splButtons.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splButtons.Panel1
        '
        Me.splButtons.Panel1.Controls.Add(Me.splTree)
        '
        'splButtons.Panel2
        '
        Me.splButtons.Panel2.Controls.Add(Me.btn_OK)
        Me.splButtons.Panel2.Controls.Add(Me.btn_Defaults)
        Me.splButtons.Panel2.Controls.Add(Me.btn_Cancel)
        Me.splButtons.Size = New System.Drawing.Size(604, 508)
        Me.splButtons.SplitterDistance = 453
        Me.splButtons.TabIndex = 0
        '
        'splTree
        '
        Me.splTree.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.splTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splTree.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.splTree.IsSplitterFixed = True
        Me.splTree.Location = New System.Drawing.Point(0, 0)
        Me.splTree.Name = "splTree"
        '
        'splTree.Panel1
        '
        Me.splTree.Panel1.Controls.Add(Me.treeView)
        '
        'splTree.Panel2
        '
        Me.splTree.Panel2.Controls.Add(Me.mpPages)
        Me.splTree.Size = New System.Drawing.Size(604, 453)
        Me.splTree.SplitterDistance = 149
        Me.splTree.TabIndex = 0
        '
        'treeView
        '
        Me.treeView.BackColor = System.Drawing.SystemColors.Control
        Me.treeView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.treeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeView.Location = New System.Drawing.Point(0, 0)
        Me.treeView.Name = "treeView"
        ndePgm.Name = "ndePgm"
        ndePgm.Tag = "pagePgm"
        ndePgm.Text = "Program"
        ndePrcInput.Name = "ndePrcInput"
        ndePrcInput.Tag = "pagePrcInput"
        ndePrcInput.Text = "Input"
        ndePrcOutput.Name = "ndePrcOutput"
        ndePrcOutput.Tag = "pagePrcOutput"
        ndePrcOutput.Text = "Output"
        ndePrc.Name = "ndePrc"
        ndePrc.Tag = "pagePrc"
        ndePrc.Text = "Processing"
        ndeFilShort.Name = "ndeFilShort"
        ndeFilShort.Tag = "pageFilShort"
        ndeFilShort.Text = "Short Description"
        ndeFilLong.Name = "ndeFilLong"
        ndeFilLong.Tag = "pageFilLong"
        ndeFilLong.Text = "Long Description"
        ndeFilFound.Name = "ndeFilFound"
        ndeFilFound.Tag = "pageFilFound"
        ndeFilFound.Text = "Found Logs"
        ndeFil.Name = "ndeFil"
        ndeFil.Tag = "pageFil"
        ndeFil.Text = "Files"
        Me.treeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {ndePgm, ndePrc, ndeFil})
        Me.treeView.Size = New System.Drawing.Size(145, 449)
        Me.treeView.TabIndex = 0
        '
        'mpPages
        '
        Me.mpPages.Controls.Add(Me.pagePrc)
        Me.mpPages.Controls.Add(Me.pagePgm)
        Me.mpPages.Controls.Add(Me.pagePrcInput)
        Me.mpPages.Controls.Add(Me.pagePrcOutput)
        Me.mpPages.Controls.Add(Me.pageFil)
        Me.mpPages.Controls.Add(Me.pageFilShort)
        Me.mpPages.Controls.Add(Me.pageFilLong)
        Me.mpPages.Controls.Add(Me.pageFilFound)
        Me.mpPages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mpPages.Location = New System.Drawing.Point(0, 0)
        Me.mpPages.Name = "mpPages"
        Me.mpPages.SelectedPage = Me.pageFilFound
        Me.mpPages.Size = New System.Drawing.Size(447, 449)
        Me.mpPages.TabIndex = 0
        Me.mpPages.Text = "MultiPaneControl1"
        '
        'pagePrc
        '
        Me.pagePrc.Controls.Add(Me.grpPrcFigureTime)
        Me.pagePrc.Controls.Add(Me.grpPrcFileNaming)
        Me.pagePrc.Controls.Add(Me.lblID2)
        Me.pagePrc.Name = "pagePrc"
        Me.pagePrc.Size = New System.Drawing.Size(447, 449)
        Me.pagePrc.TabIndex = 0
        '
        'grpPrcFigureTime
        '
        Me.grpPrcFigureTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrcFigureTime.Controls.Add(Me.chkPrc_FigureTime)
        Me.grpPrcFigureTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrcFigureTime.Location = New System.Drawing.Point(3, 57)
        Me.grpPrcFigureTime.Name = "grpPrcFigureTime"
        Me.grpPrcFigureTime.Size = New System.Drawing.Size(441, 48)
        Me.grpPrcFigureTime.TabIndex = 2
        Me.grpPrcFigureTime.TabStop = False
        Me.grpPrcFigureTime.Text = "Figure Time:"
        Me.grpPrcFigureTime.Visible = False
        '
        'chkPrc_FigureTime
        '
        Me.chkPrc_FigureTime.AutoSize = True
        Me.chkPrc_FigureTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrc_FigureTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrc_FigureTime.Location = New System.Drawing.Point(6, 19)
        Me.chkPrc_FigureTime.Name = "chkPrc_FigureTime"
        Me.chkPrc_FigureTime.Size = New System.Drawing.Size(140, 18)
        Me.chkPrc_FigureTime.TabIndex = 1
        Me.chkPrc_FigureTime.Text = "Figure Remaining Time"
        Me.chkPrc_FigureTime.UseVisualStyleBackColor = True
        '
        'grpPrcFileNaming
        '
        Me.grpPrcFileNaming.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrcFileNaming.Controls.Add(Me.chkPrc_GenerateFilename)
        Me.grpPrcFileNaming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrcFileNaming.Location = New System.Drawing.Point(3, 3)
        Me.grpPrcFileNaming.Name = "grpPrcFileNaming"
        Me.grpPrcFileNaming.Size = New System.Drawing.Size(441, 48)
        Me.grpPrcFileNaming.TabIndex = 1
        Me.grpPrcFileNaming.TabStop = False
        Me.grpPrcFileNaming.Text = "File Naming:"
        '
        'chkPrc_GenerateFilename
        '
        Me.chkPrc_GenerateFilename.AutoSize = True
        Me.chkPrc_GenerateFilename.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrc_GenerateFilename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrc_GenerateFilename.Location = New System.Drawing.Point(6, 19)
        Me.chkPrc_GenerateFilename.Name = "chkPrc_GenerateFilename"
        Me.chkPrc_GenerateFilename.Size = New System.Drawing.Size(181, 18)
        Me.chkPrc_GenerateFilename.TabIndex = 1
        Me.chkPrc_GenerateFilename.Text = "Auto-Generate Output Filename"
        Me.chkPrc_GenerateFilename.UseVisualStyleBackColor = True
        '
        'lblID2
        '
        Me.lblID2.AutoSize = True
        Me.lblID2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblID2.Location = New System.Drawing.Point(12, 466)
        Me.lblID2.Name = "lblID2"
        Me.lblID2.Size = New System.Drawing.Size(35, 13)
        Me.lblID2.TabIndex = 0
        Me.lblID2.Text = "pgPrc"
        Me.lblID2.Visible = False
        '
        'pagePgm
        '
        Me.pagePgm.Controls.Add(Me.gpbPgmUnknownName)
        Me.pagePgm.Controls.Add(Me.grpPgmUseVisualStyle)
        Me.pagePgm.Controls.Add(Me.lblID1)
        Me.pagePgm.Name = "pagePgm"
        Me.pagePgm.Size = New System.Drawing.Size(447, 449)
        Me.pagePgm.TabIndex = 1
        '
        'gpbPgmUnknownName
        '
        Me.gpbPgmUnknownName.Controls.Add(Me.lblUnknownName)
        Me.gpbPgmUnknownName.Controls.Add(Me.txbPgm_Unknown)
        Me.gpbPgmUnknownName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbPgmUnknownName.Location = New System.Drawing.Point(3, 55)
        Me.gpbPgmUnknownName.Name = "gpbPgmUnknownName"
        Me.gpbPgmUnknownName.Size = New System.Drawing.Size(286, 49)
        Me.gpbPgmUnknownName.TabIndex = 2
        Me.gpbPgmUnknownName.TabStop = False
        Me.gpbPgmUnknownName.Text = "Global Strings:"
        '
        'lblUnknownName
        '
        Me.lblUnknownName.AutoSize = True
        Me.lblUnknownName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblUnknownName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnknownName.Location = New System.Drawing.Point(6, 20)
        Me.lblUnknownName.Name = "lblUnknownName"
        Me.lblUnknownName.Size = New System.Drawing.Size(117, 13)
        Me.lblUnknownName.TabIndex = 1
        Me.lblUnknownName.Text = "Unknown Name String:"
        '
        'txbPgm_Unknown
        '
        Me.txbPgm_Unknown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbPgm_Unknown.Location = New System.Drawing.Point(129, 17)
        Me.txbPgm_Unknown.Name = "txbPgm_Unknown"
        Me.txbPgm_Unknown.Size = New System.Drawing.Size(150, 20)
        Me.txbPgm_Unknown.TabIndex = 0
        '
        'grpPgmUseVisualStyle
        '
        Me.grpPgmUseVisualStyle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPgmUseVisualStyle.Controls.Add(Me.chkPgm_UseVisualStyles)
        Me.grpPgmUseVisualStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPgmUseVisualStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPgmUseVisualStyle.Location = New System.Drawing.Point(3, 3)
        Me.grpPgmUseVisualStyle.Name = "grpPgmUseVisualStyle"
        Me.grpPgmUseVisualStyle.Size = New System.Drawing.Size(441, 46)
        Me.grpPgmUseVisualStyle.TabIndex = 1
        Me.grpPgmUseVisualStyle.TabStop = False
        Me.grpPgmUseVisualStyle.Text = "Appearance:"
        '
        'chkPgm_UseVisualStyles
        '
        Me.chkPgm_UseVisualStyles.AutoSize = True
        Me.chkPgm_UseVisualStyles.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPgm_UseVisualStyles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPgm_UseVisualStyles.Location = New System.Drawing.Point(6, 19)
        Me.chkPgm_UseVisualStyles.Name = "chkPgm_UseVisualStyles"
        Me.chkPgm_UseVisualStyles.Size = New System.Drawing.Size(158, 18)
        Me.chkPgm_UseVisualStyles.TabIndex = 0
        Me.chkPgm_UseVisualStyles.Text = "Use XP/Vista Visual Styles"
        Me.chkPgm_UseVisualStyles.UseVisualStyleBackColor = True
        '
        'lblID1
        '
        Me.lblID1.AutoSize = True
        Me.lblID1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblID1.Location = New System.Drawing.Point(16, 465)
        Me.lblID1.Name = "lblID1"
        Me.lblID1.Size = New System.Drawing.Size(40, 13)
        Me.lblID1.TabIndex = 0
        Me.lblID1.Text = "pgPgm"
        Me.lblID1.Visible = False
        '
        'pagePrcInput
        '
        Me.pagePrcInput.Controls.Add(Me.lblID3)
        Me.pagePrcInput.Controls.Add(Me.grpPrcInputStationRecoveries)
        Me.pagePrcInput.Controls.Add(Me.grpPrcInDatasheets)
        Me.pagePrcInput.Name = "pagePrcInput"
        Me.pagePrcInput.Size = New System.Drawing.Size(447, 449)
        Me.pagePrcInput.TabIndex = 2
        '
        'lblID3
        '
        Me.lblID3.AutoSize = True
        Me.lblID3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblID3.Location = New System.Drawing.Point(6, 466)
        Me.lblID3.Name = "lblID3"
        Me.lblID3.Size = New System.Drawing.Size(71, 13)
        Me.lblID3.TabIndex = 2
        Me.lblID3.Text = "pagePrcInput"
        Me.lblID3.Visible = False
        '
        'grpPrcInputStationRecoveries
        '
        Me.grpPrcInputStationRecoveries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrcInputStationRecoveries.Controls.Add(Me.chkPrcIn_MarkFTF)
        Me.grpPrcInputStationRecoveries.Controls.Add(Me.lblGCUserID)
        Me.grpPrcInputStationRecoveries.Controls.Add(Me.txbPrcIn_GCUserID)
        Me.grpPrcInputStationRecoveries.Controls.Add(Me.lblGCUserName)
        Me.grpPrcInputStationRecoveries.Controls.Add(Me.txbPrcIn_GCUserName)
        Me.grpPrcInputStationRecoveries.Controls.Add(Me.txbPrcIn_NGSInitials)
        Me.grpPrcInputStationRecoveries.Controls.Add(Me.chkPrcIn_UseNGSInitials)
        Me.grpPrcInputStationRecoveries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrcInputStationRecoveries.Location = New System.Drawing.Point(3, 81)
        Me.grpPrcInputStationRecoveries.Name = "grpPrcInputStationRecoveries"
        Me.grpPrcInputStationRecoveries.Size = New System.Drawing.Size(441, 124)
        Me.grpPrcInputStationRecoveries.TabIndex = 1
        Me.grpPrcInputStationRecoveries.TabStop = False
        Me.grpPrcInputStationRecoveries.Text = "Station Recoveries:"
        '
        'chkPrcIn_MarkFTF
        '
        Me.chkPrcIn_MarkFTF.AutoSize = True
        Me.chkPrcIn_MarkFTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcIn_MarkFTF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcIn_MarkFTF.Location = New System.Drawing.Point(21, 94)
        Me.chkPrcIn_MarkFTF.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPrcIn_MarkFTF.Name = "chkPrcIn_MarkFTF"
        Me.chkPrcIn_MarkFTF.Size = New System.Drawing.Size(286, 18)
        Me.chkPrcIn_MarkFTF.TabIndex = 17
        Me.chkPrcIn_MarkFTF.Text = "Mark Station as ""FTF"" if Previous Recovery was DNF"
        Me.chkPrcIn_MarkFTF.UseVisualStyleBackColor = True
        '
        'lblGCUserID
        '
        Me.lblGCUserID.AutoSize = True
        Me.lblGCUserID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGCUserID.Location = New System.Drawing.Point(18, 72)
        Me.lblGCUserID.Name = "lblGCUserID"
        Me.lblGCUserID.Size = New System.Drawing.Size(87, 13)
        Me.lblGCUserID.TabIndex = 15
        Me.lblGCUserID.Text = "GC.com User ID:"
        '
        'txbPrcIn_GCUserID
        '
        Me.txbPrcIn_GCUserID.AllowPromptAsInput = False
        Me.txbPrcIn_GCUserID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txbPrcIn_GCUserID.AsciiOnly = True
        Me.txbPrcIn_GCUserID.BeepOnError = True
        Me.txbPrcIn_GCUserID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbPrcIn_GCUserID.HidePromptOnLeave = True
        Me.txbPrcIn_GCUserID.Location = New System.Drawing.Point(128, 69)
        Me.txbPrcIn_GCUserID.Mask = "999999999"
        Me.txbPrcIn_GCUserID.Name = "txbPrcIn_GCUserID"
        Me.txbPrcIn_GCUserID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txbPrcIn_GCUserID.Size = New System.Drawing.Size(306, 20)
        Me.txbPrcIn_GCUserID.TabIndex = 16
        '
        'lblGCUserName
        '
        Me.lblGCUserName.AutoSize = True
        Me.lblGCUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGCUserName.Location = New System.Drawing.Point(18, 43)
        Me.lblGCUserName.Name = "lblGCUserName"
        Me.lblGCUserName.Size = New System.Drawing.Size(104, 13)
        Me.lblGCUserName.TabIndex = 14
        Me.lblGCUserName.Text = "GC.com User Name:"
        '
        'txbPrcIn_GCUserName
        '
        Me.txbPrcIn_GCUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txbPrcIn_GCUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbPrcIn_GCUserName.Location = New System.Drawing.Point(128, 42)
        Me.txbPrcIn_GCUserName.MaxLength = 64
        Me.txbPrcIn_GCUserName.Name = "txbPrcIn_GCUserName"
        Me.txbPrcIn_GCUserName.Size = New System.Drawing.Size(306, 20)
        Me.txbPrcIn_GCUserName.TabIndex = 13
        '
        'txbPrcIn_NGSInitials
        '
        Me.txbPrcIn_NGSInitials.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txbPrcIn_NGSInitials.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbPrcIn_NGSInitials.Location = New System.Drawing.Point(221, 16)
        Me.txbPrcIn_NGSInitials.MaxLength = 3
        Me.txbPrcIn_NGSInitials.Name = "txbPrcIn_NGSInitials"
        Me.txbPrcIn_NGSInitials.Size = New System.Drawing.Size(53, 20)
        Me.txbPrcIn_NGSInitials.TabIndex = 12
        '
        'chkPrcIn_UseNGSInitials
        '
        Me.chkPrcIn_UseNGSInitials.AutoSize = True
        Me.chkPrcIn_UseNGSInitials.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcIn_UseNGSInitials.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcIn_UseNGSInitials.Location = New System.Drawing.Point(6, 17)
        Me.chkPrcIn_UseNGSInitials.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPrcIn_UseNGSInitials.Name = "chkPrcIn_UseNGSInitials"
        Me.chkPrcIn_UseNGSInitials.Size = New System.Drawing.Size(212, 18)
        Me.chkPrcIn_UseNGSInitials.TabIndex = 11
        Me.chkPrcIn_UseNGSInitials.Text = "Identify Your Recoveries. NGS Initials:"
        Me.chkPrcIn_UseNGSInitials.UseVisualStyleBackColor = True
        '
        'grpPrcInDatasheets
        '
        Me.grpPrcInDatasheets.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrcInDatasheets.Controls.Add(Me.chkPrcIn_TransNonPub)
        Me.grpPrcInDatasheets.Controls.Add(Me.chkPrcIn_DBDate)
        Me.grpPrcInDatasheets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrcInDatasheets.Location = New System.Drawing.Point(3, 3)
        Me.grpPrcInDatasheets.Name = "grpPrcInDatasheets"
        Me.grpPrcInDatasheets.Size = New System.Drawing.Size(441, 72)
        Me.grpPrcInDatasheets.TabIndex = 0
        Me.grpPrcInDatasheets.TabStop = False
        Me.grpPrcInDatasheets.Text = "Datasheets:"
        '
        'chkPrcIn_TransNonPub
        '
        Me.chkPrcIn_TransNonPub.AutoSize = True
        Me.chkPrcIn_TransNonPub.Enabled = False
        Me.chkPrcIn_TransNonPub.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcIn_TransNonPub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcIn_TransNonPub.Location = New System.Drawing.Point(5, 43)
        Me.chkPrcIn_TransNonPub.Name = "chkPrcIn_TransNonPub"
        Me.chkPrcIn_TransNonPub.Size = New System.Drawing.Size(269, 18)
        Me.chkPrcIn_TransNonPub.TabIndex = 3
        Me.chkPrcIn_TransNonPub.Text = "Translate NonPublishable / Destroyed Datasheets"
        Me.chkPrcIn_TransNonPub.UseVisualStyleBackColor = True
        '
        'chkPrcIn_DBDate
        '
        Me.chkPrcIn_DBDate.AutoSize = True
        Me.chkPrcIn_DBDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcIn_DBDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcIn_DBDate.Location = New System.Drawing.Point(6, 19)
        Me.chkPrcIn_DBDate.Name = "chkPrcIn_DBDate"
        Me.chkPrcIn_DBDate.Size = New System.Drawing.Size(217, 18)
        Me.chkPrcIn_DBDate.TabIndex = 2
        Me.chkPrcIn_DBDate.Text = "Try to use DB Date instead of File Date"
        Me.chkPrcIn_DBDate.UseVisualStyleBackColor = True
        '
        'pagePrcOutput
        '
        Me.pagePrcOutput.Controls.Add(Me.gpbPrcOutputOutputFields)
        Me.pagePrcOutput.Controls.Add(Me.grpPrcOutputAltitude)
        Me.pagePrcOutput.Controls.Add(Me.grpPrcOutputStationRecoveries)
        Me.pagePrcOutput.Controls.Add(Me.grpPrcOutputReferenceMarks)
        Me.pagePrcOutput.Controls.Add(Me.lblID4)
        Me.pagePrcOutput.Name = "pagePrcOutput"
        Me.pagePrcOutput.Size = New System.Drawing.Size(447, 449)
        Me.pagePrcOutput.TabIndex = 3
        '
        'gpbPrcOutputOutputFields
        '
        Me.gpbPrcOutputOutputFields.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpbPrcOutputOutputFields.Controls.Add(Me.chkPrcOut_UseOldAssignments)
        Me.gpbPrcOutputOutputFields.Controls.Add(Me.lblURL)
        Me.gpbPrcOutputOutputFields.Controls.Add(Me.cmbPrcOut_URL)
        Me.gpbPrcOutputOutputFields.Controls.Add(Me.chkPrcOut_CountyInCountry)
        Me.gpbPrcOutputOutputFields.Controls.Add(Me.chkPrcOut_UseTypeField)
        Me.gpbPrcOutputOutputFields.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbPrcOutputOutputFields.Location = New System.Drawing.Point(3, 312)
        Me.gpbPrcOutputOutputFields.Name = "gpbPrcOutputOutputFields"
        Me.gpbPrcOutputOutputFields.Size = New System.Drawing.Size(441, 114)
        Me.gpbPrcOutputOutputFields.TabIndex = 4
        Me.gpbPrcOutputOutputFields.TabStop = False
        Me.gpbPrcOutputOutputFields.Text = "Output Fields:"
        '
        'chkPrcOut_UseOldAssignments
        '
        Me.chkPrcOut_UseOldAssignments.AutoSize = True
        Me.chkPrcOut_UseOldAssignments.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_UseOldAssignments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_UseOldAssignments.Location = New System.Drawing.Point(5, 16)
        Me.chkPrcOut_UseOldAssignments.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_UseOldAssignments.Name = "chkPrcOut_UseOldAssignments"
        Me.chkPrcOut_UseOldAssignments.Size = New System.Drawing.Size(206, 18)
        Me.chkPrcOut_UseOldAssignments.TabIndex = 9
        Me.chkPrcOut_UseOldAssignments.Text = "Old Version (2.1.0) Field Assignments"
        Me.chkPrcOut_UseOldAssignments.UseVisualStyleBackColor = True
        '
        'lblURL
        '
        Me.lblURL.AutoSize = True
        Me.lblURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblURL.Location = New System.Drawing.Point(2, 82)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(59, 13)
        Me.lblURL.TabIndex = 8
        Me.lblURL.Text = "Mark URL:"
        '
        'cmbPrcOut_URL
        '
        Me.cmbPrcOut_URL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPrcOut_URL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPrcOut_URL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrcOut_URL.Location = New System.Drawing.Point(67, 79)
        Me.cmbPrcOut_URL.Name = "cmbPrcOut_URL"
        Me.cmbPrcOut_URL.Size = New System.Drawing.Size(367, 21)
        Me.cmbPrcOut_URL.TabIndex = 7
        '
        'chkPrcOut_CountyInCountry
        '
        Me.chkPrcOut_CountyInCountry.AutoSize = True
        Me.chkPrcOut_CountyInCountry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_CountyInCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_CountyInCountry.Location = New System.Drawing.Point(5, 56)
        Me.chkPrcOut_CountyInCountry.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_CountyInCountry.Name = "chkPrcOut_CountyInCountry"
        Me.chkPrcOut_CountyInCountry.Size = New System.Drawing.Size(206, 18)
        Me.chkPrcOut_CountyInCountry.TabIndex = 6
        Me.chkPrcOut_CountyInCountry.Text = "Place the County in the Country Field"
        Me.chkPrcOut_CountyInCountry.UseVisualStyleBackColor = True
        '
        'chkPrcOut_UseTypeField
        '
        Me.chkPrcOut_UseTypeField.AutoSize = True
        Me.chkPrcOut_UseTypeField.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_UseTypeField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_UseTypeField.Location = New System.Drawing.Point(5, 36)
        Me.chkPrcOut_UseTypeField.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_UseTypeField.Name = "chkPrcOut_UseTypeField"
        Me.chkPrcOut_UseTypeField.Size = New System.Drawing.Size(270, 18)
        Me.chkPrcOut_UseTypeField.TabIndex = 5
        Me.chkPrcOut_UseTypeField.Text = "Use ""Type"" Field (Icon) to Represent Marker Type"
        Me.chkPrcOut_UseTypeField.UseVisualStyleBackColor = True
        '
        'grpPrcOutputAltitude
        '
        Me.grpPrcOutputAltitude.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrcOutputAltitude.Controls.Add(Me.chkPrcOut_AltInU2)
        Me.grpPrcOutputAltitude.Controls.Add(Me.chkPrcOut_AltInFeet)
        Me.grpPrcOutputAltitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrcOutputAltitude.Location = New System.Drawing.Point(3, 150)
        Me.grpPrcOutputAltitude.Name = "grpPrcOutputAltitude"
        Me.grpPrcOutputAltitude.Size = New System.Drawing.Size(441, 64)
        Me.grpPrcOutputAltitude.TabIndex = 3
        Me.grpPrcOutputAltitude.TabStop = False
        Me.grpPrcOutputAltitude.Text = "Altitude:"
        '
        'chkPrcOut_AltInU2
        '
        Me.chkPrcOut_AltInU2.AutoSize = True
        Me.chkPrcOut_AltInU2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_AltInU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_AltInU2.Location = New System.Drawing.Point(5, 38)
        Me.chkPrcOut_AltInU2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_AltInU2.Name = "chkPrcOut_AltInU2"
        Me.chkPrcOut_AltInU2.Size = New System.Drawing.Size(211, 18)
        Me.chkPrcOut_AltInU2.TabIndex = 6
        Me.chkPrcOut_AltInU2.Text = "Report Altitude in GSAK ""User2"" Field"
        Me.chkPrcOut_AltInU2.UseVisualStyleBackColor = True
        '
        'chkPrcOut_AltInFeet
        '
        Me.chkPrcOut_AltInFeet.AutoSize = True
        Me.chkPrcOut_AltInFeet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_AltInFeet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_AltInFeet.Location = New System.Drawing.Point(5, 18)
        Me.chkPrcOut_AltInFeet.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_AltInFeet.Name = "chkPrcOut_AltInFeet"
        Me.chkPrcOut_AltInFeet.Size = New System.Drawing.Size(196, 18)
        Me.chkPrcOut_AltInFeet.TabIndex = 5
        Me.chkPrcOut_AltInFeet.Text = "Report Altitude in Feet (not Meters)"
        Me.chkPrcOut_AltInFeet.UseVisualStyleBackColor = True
        '
        'grpPrcOutputStationRecoveries
        '
        Me.grpPrcOutputStationRecoveries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrcOutputStationRecoveries.Controls.Add(Me.chkPrcOut_DestroyedMarkFound)
        Me.grpPrcOutputStationRecoveries.Controls.Add(Me.chkPrcOut_MarkDestroyed)
        Me.grpPrcOutputStationRecoveries.Controls.Add(Me.chkPrcOut_UseLogs)
        Me.grpPrcOutputStationRecoveries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrcOutputStationRecoveries.Location = New System.Drawing.Point(3, 220)
        Me.grpPrcOutputStationRecoveries.Name = "grpPrcOutputStationRecoveries"
        Me.grpPrcOutputStationRecoveries.Size = New System.Drawing.Size(441, 86)
        Me.grpPrcOutputStationRecoveries.TabIndex = 2
        Me.grpPrcOutputStationRecoveries.TabStop = False
        Me.grpPrcOutputStationRecoveries.Text = "Station Recoveries:"
        '
        'chkPrcOut_DestroyedMarkFound
        '
        Me.chkPrcOut_DestroyedMarkFound.AutoSize = True
        Me.chkPrcOut_DestroyedMarkFound.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_DestroyedMarkFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_DestroyedMarkFound.Location = New System.Drawing.Point(43, 58)
        Me.chkPrcOut_DestroyedMarkFound.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_DestroyedMarkFound.Name = "chkPrcOut_DestroyedMarkFound"
        Me.chkPrcOut_DestroyedMarkFound.Size = New System.Drawing.Size(215, 18)
        Me.chkPrcOut_DestroyedMarkFound.TabIndex = 7
        Me.chkPrcOut_DestroyedMarkFound.Text = "Also mark Destroyed stations as Found"
        Me.chkPrcOut_DestroyedMarkFound.UseVisualStyleBackColor = True
        '
        'chkPrcOut_MarkDestroyed
        '
        Me.chkPrcOut_MarkDestroyed.AutoSize = True
        Me.chkPrcOut_MarkDestroyed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_MarkDestroyed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_MarkDestroyed.Location = New System.Drawing.Point(24, 38)
        Me.chkPrcOut_MarkDestroyed.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_MarkDestroyed.Name = "chkPrcOut_MarkDestroyed"
        Me.chkPrcOut_MarkDestroyed.Size = New System.Drawing.Size(225, 18)
        Me.chkPrcOut_MarkDestroyed.TabIndex = 6
        Me.chkPrcOut_MarkDestroyed.Text = "Flag Stations with ""Destroyed"" Recovery"
        Me.chkPrcOut_MarkDestroyed.UseVisualStyleBackColor = True
        '
        'chkPrcOut_UseLogs
        '
        Me.chkPrcOut_UseLogs.AutoSize = True
        Me.chkPrcOut_UseLogs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_UseLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_UseLogs.Location = New System.Drawing.Point(5, 18)
        Me.chkPrcOut_UseLogs.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_UseLogs.Name = "chkPrcOut_UseLogs"
        Me.chkPrcOut_UseLogs.Size = New System.Drawing.Size(240, 18)
        Me.chkPrcOut_UseLogs.TabIndex = 5
        Me.chkPrcOut_UseLogs.Text = "Translate Station Recoveries into GPX Logs"
        Me.chkPrcOut_UseLogs.UseVisualStyleBackColor = True
        '
        'grpPrcOutputReferenceMarks
        '
        Me.grpPrcOutputReferenceMarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrcOutputReferenceMarks.Controls.Add(Me.chkUpdateCoords)
        Me.grpPrcOutputReferenceMarks.Controls.Add(Me.chkMarkCorrected)
        Me.grpPrcOutputReferenceMarks.Controls.Add(Me.chkPrcOut_UseGSAKURI)
        Me.grpPrcOutputReferenceMarks.Controls.Add(Me.chkPrcOut_UpdateFromMain)
        Me.grpPrcOutputReferenceMarks.Controls.Add(Me.chkPrcOut_UseApproxMarks)
        Me.grpPrcOutputReferenceMarks.Controls.Add(Me.chkPrcOut_UseReferenceMarks)
        Me.grpPrcOutputReferenceMarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPrcOutputReferenceMarks.Location = New System.Drawing.Point(3, 3)
        Me.grpPrcOutputReferenceMarks.Name = "grpPrcOutputReferenceMarks"
        Me.grpPrcOutputReferenceMarks.Size = New System.Drawing.Size(441, 141)
        Me.grpPrcOutputReferenceMarks.TabIndex = 1
        Me.grpPrcOutputReferenceMarks.TabStop = False
        Me.grpPrcOutputReferenceMarks.Text = "Reference Marks:"
        '
        'chkUpdateCoords
        '
        Me.chkUpdateCoords.AutoSize = True
        Me.chkUpdateCoords.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUpdateCoords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdateCoords.Location = New System.Drawing.Point(43, 98)
        Me.chkUpdateCoords.Margin = New System.Windows.Forms.Padding(1)
        Me.chkUpdateCoords.Name = "chkUpdateCoords"
        Me.chkUpdateCoords.Size = New System.Drawing.Size(126, 18)
        Me.chkUpdateCoords.TabIndex = 9
        Me.chkUpdateCoords.Text = "Update Coordinates"
        Me.chkUpdateCoords.UseVisualStyleBackColor = True
        '
        'chkMarkCorrected
        '
        Me.chkMarkCorrected.AutoSize = True
        Me.chkMarkCorrected.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMarkCorrected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarkCorrected.Location = New System.Drawing.Point(61, 118)
        Me.chkMarkCorrected.Margin = New System.Windows.Forms.Padding(1)
        Me.chkMarkCorrected.Name = "chkMarkCorrected"
        Me.chkMarkCorrected.Size = New System.Drawing.Size(235, 18)
        Me.chkMarkCorrected.TabIndex = 8
        Me.chkMarkCorrected.Text = "Mark Updated Stations with Corrected Flag"
        Me.chkMarkCorrected.UseVisualStyleBackColor = True
        '
        'chkPrcOut_UseGSAKURI
        '
        Me.chkPrcOut_UseGSAKURI.AutoSize = True
        Me.chkPrcOut_UseGSAKURI.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_UseGSAKURI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_UseGSAKURI.Location = New System.Drawing.Point(43, 78)
        Me.chkPrcOut_UseGSAKURI.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_UseGSAKURI.Name = "chkPrcOut_UseGSAKURI"
        Me.chkPrcOut_UseGSAKURI.Size = New System.Drawing.Size(147, 18)
        Me.chkPrcOut_UseGSAKURI.TabIndex = 7
        Me.chkPrcOut_UseGSAKURI.Text = "Use GSAK URI for Mark"
        Me.chkPrcOut_UseGSAKURI.UseVisualStyleBackColor = True
        '
        'chkPrcOut_UpdateFromMain
        '
        Me.chkPrcOut_UpdateFromMain.AutoSize = True
        Me.chkPrcOut_UpdateFromMain.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_UpdateFromMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_UpdateFromMain.Location = New System.Drawing.Point(24, 58)
        Me.chkPrcOut_UpdateFromMain.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_UpdateFromMain.Name = "chkPrcOut_UpdateFromMain"
        Me.chkPrcOut_UpdateFromMain.Size = New System.Drawing.Size(245, 18)
        Me.chkPrcOut_UpdateFromMain.TabIndex = 6
        Me.chkPrcOut_UpdateFromMain.Text = "Exchange Info to/from Main Sheet if Possible"
        Me.chkPrcOut_UpdateFromMain.UseVisualStyleBackColor = True
        '
        'chkPrcOut_UseApproxMarks
        '
        Me.chkPrcOut_UseApproxMarks.AutoSize = True
        Me.chkPrcOut_UseApproxMarks.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_UseApproxMarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_UseApproxMarks.Location = New System.Drawing.Point(24, 38)
        Me.chkPrcOut_UseApproxMarks.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_UseApproxMarks.Name = "chkPrcOut_UseApproxMarks"
        Me.chkPrcOut_UseApproxMarks.Size = New System.Drawing.Size(222, 18)
        Me.chkPrcOut_UseApproxMarks.TabIndex = 5
        Me.chkPrcOut_UseApproxMarks.Text = "Translate Approximate Reference Marks"
        Me.chkPrcOut_UseApproxMarks.UseVisualStyleBackColor = True
        '
        'chkPrcOut_UseReferenceMarks
        '
        Me.chkPrcOut_UseReferenceMarks.AutoSize = True
        Me.chkPrcOut_UseReferenceMarks.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrcOut_UseReferenceMarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrcOut_UseReferenceMarks.Location = New System.Drawing.Point(5, 18)
        Me.chkPrcOut_UseReferenceMarks.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPrcOut_UseReferenceMarks.Name = "chkPrcOut_UseReferenceMarks"
        Me.chkPrcOut_UseReferenceMarks.Size = New System.Drawing.Size(222, 18)
        Me.chkPrcOut_UseReferenceMarks.TabIndex = 4
        Me.chkPrcOut_UseReferenceMarks.Text = "Translate Reference Marks into Children"
        Me.chkPrcOut_UseReferenceMarks.UseVisualStyleBackColor = True
        '
        'lblID4
        '
        Me.lblID4.AutoSize = True
        Me.lblID4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblID4.Location = New System.Drawing.Point(13, 468)
        Me.lblID4.Name = "lblID4"
        Me.lblID4.Size = New System.Drawing.Size(79, 13)
        Me.lblID4.TabIndex = 0
        Me.lblID4.Text = "pagePrcOutput"
        Me.lblID4.Visible = False
        '
        'pageFil
        '
        Me.pageFil.Controls.Add(Me.lblID5)
        Me.pageFil.Controls.Add(Me.gpbFilTokens)
        Me.pageFil.Controls.Add(Me.grpFilFileSettings)
        Me.pageFil.Name = "pageFil"
        Me.pageFil.Size = New System.Drawing.Size(447, 449)
        Me.pageFil.TabIndex = 4
        '
        'lblID5
        '
        Me.lblID5.AutoSize = True
        Me.lblID5.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblID5.Location = New System.Drawing.Point(8, 475)
        Me.lblID5.Name = "lblID5"
        Me.lblID5.Size = New System.Drawing.Size(41, 13)
        Me.lblID5.TabIndex = 2
        Me.lblID5.Text = "pageFil"
        Me.lblID5.Visible = False
        '
        'gpbFilTokens
        '
        Me.gpbFilTokens.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpbFilTokens.Controls.Add(Me.chkFil_ConvCRToBR)
        Me.gpbFilTokens.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbFilTokens.Location = New System.Drawing.Point(3, 78)
        Me.gpbFilTokens.Name = "gpbFilTokens"
        Me.gpbFilTokens.Size = New System.Drawing.Size(441, 50)
        Me.gpbFilTokens.TabIndex = 1
        Me.gpbFilTokens.TabStop = False
        Me.gpbFilTokens.Text = "Template Tokens:"
        '
        'chkFil_ConvCRToBR
        '
        Me.chkFil_ConvCRToBR.AutoSize = True
        Me.chkFil_ConvCRToBR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFil_ConvCRToBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFil_ConvCRToBR.Location = New System.Drawing.Point(5, 18)
        Me.chkFil_ConvCRToBR.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFil_ConvCRToBR.Name = "chkFil_ConvCRToBR"
        Me.chkFil_ConvCRToBR.Size = New System.Drawing.Size(243, 18)
        Me.chkFil_ConvCRToBR.TabIndex = 1
        Me.chkFil_ConvCRToBR.Text = "Convert all Newlines to BR (for use in HTML)"
        Me.chkFil_ConvCRToBR.UseVisualStyleBackColor = True
        '
        'grpFilFileSettings
        '
        Me.grpFilFileSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFilFileSettings.Controls.Add(Me.chkFil_RememberFound)
        Me.grpFilFileSettings.Controls.Add(Me.chkFil_RememberDesc)
        Me.grpFilFileSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFilFileSettings.Location = New System.Drawing.Point(3, 3)
        Me.grpFilFileSettings.Name = "grpFilFileSettings"
        Me.grpFilFileSettings.Size = New System.Drawing.Size(441, 69)
        Me.grpFilFileSettings.TabIndex = 0
        Me.grpFilFileSettings.TabStop = False
        Me.grpFilFileSettings.Text = "File Settings:"
        '
        'chkFil_RememberFound
        '
        Me.chkFil_RememberFound.AutoSize = True
        Me.chkFil_RememberFound.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFil_RememberFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFil_RememberFound.Location = New System.Drawing.Point(5, 39)
        Me.chkFil_RememberFound.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFil_RememberFound.Name = "chkFil_RememberFound"
        Me.chkFil_RememberFound.Size = New System.Drawing.Size(161, 18)
        Me.chkFil_RememberFound.TabIndex = 3
        Me.chkFil_RememberFound.Text = "Remember Found File/Text"
        Me.chkFil_RememberFound.UseVisualStyleBackColor = True
        '
        'chkFil_RememberDesc
        '
        Me.chkFil_RememberDesc.AutoSize = True
        Me.chkFil_RememberDesc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFil_RememberDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFil_RememberDesc.Location = New System.Drawing.Point(5, 18)
        Me.chkFil_RememberDesc.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFil_RememberDesc.Name = "chkFil_RememberDesc"
        Me.chkFil_RememberDesc.Size = New System.Drawing.Size(241, 18)
        Me.chkFil_RememberDesc.TabIndex = 2
        Me.chkFil_RememberDesc.Text = "Remember Short/Long Description File/Text"
        Me.chkFil_RememberDesc.UseVisualStyleBackColor = True
        '
        'pageFilShort
        '
        Me.pageFilShort.Controls.Add(Me.gpbFilShortShortDesc)
        Me.pageFilShort.Controls.Add(Me.lblID6)
        Me.pageFilShort.Name = "pageFilShort"
        Me.pageFilShort.Size = New System.Drawing.Size(447, 449)
        Me.pageFilShort.TabIndex = 5
        '
        'gpbFilShortShortDesc
        '
        Me.gpbFilShortShortDesc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpbFilShortShortDesc.Controls.Add(Me.picFilShort)
        Me.gpbFilShortShortDesc.Controls.Add(Me.chkFilSht_HasHTML)
        Me.gpbFilShortShortDesc.Controls.Add(Me.txbFilSht_DescriptionText)
        Me.gpbFilShortShortDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbFilShortShortDesc.Location = New System.Drawing.Point(3, 3)
        Me.gpbFilShortShortDesc.Name = "gpbFilShortShortDesc"
        Me.gpbFilShortShortDesc.Size = New System.Drawing.Size(441, 443)
        Me.gpbFilShortShortDesc.TabIndex = 1
        Me.gpbFilShortShortDesc.TabStop = False
        Me.gpbFilShortShortDesc.Text = "Short Description:"
        '
        'picFilShort
        '
        Me.picFilShort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picFilShort.BackColor = System.Drawing.SystemColors.Control
        Me.picFilShort.Image = CType(resources.GetObject("picFilShort.Image"), System.Drawing.Image)
        Me.picFilShort.Location = New System.Drawing.Point(415, 417)
        Me.picFilShort.Name = "picFilShort"
        Me.picFilShort.Size = New System.Drawing.Size(20, 20)
        Me.picFilShort.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFilShort.TabIndex = 11
        Me.picFilShort.TabStop = False
        '
        'chkFilSht_HasHTML
        '
        Me.chkFilSht_HasHTML.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkFilSht_HasHTML.AutoSize = True
        Me.chkFilSht_HasHTML.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFilSht_HasHTML.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilSht_HasHTML.Location = New System.Drawing.Point(6, 420)
        Me.chkFilSht_HasHTML.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFilSht_HasHTML.Name = "chkFilSht_HasHTML"
        Me.chkFilSht_HasHTML.Size = New System.Drawing.Size(151, 18)
        Me.chkFilSht_HasHTML.TabIndex = 3
        Me.chkFilSht_HasHTML.Text = "File/Text Contains HTML"
        Me.chkFilSht_HasHTML.UseVisualStyleBackColor = True
        '
        'txbFilSht_DescriptionText
        '
        Me.txbFilSht_DescriptionText.AcceptsReturn = True
        Me.txbFilSht_DescriptionText.AcceptsTab = True
        Me.txbFilSht_DescriptionText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txbFilSht_DescriptionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbFilSht_DescriptionText.Location = New System.Drawing.Point(6, 19)
        Me.txbFilSht_DescriptionText.MaxLength = 1048576
        Me.txbFilSht_DescriptionText.Multiline = True
        Me.txbFilSht_DescriptionText.Name = "txbFilSht_DescriptionText"
        Me.txbFilSht_DescriptionText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txbFilSht_DescriptionText.Size = New System.Drawing.Size(428, 392)
        Me.txbFilSht_DescriptionText.TabIndex = 2
        Me.txbFilSht_DescriptionText.WordWrap = False
        '
        'lblID6
        '
        Me.lblID6.AutoSize = True
        Me.lblID6.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblID6.Location = New System.Drawing.Point(3, 478)
        Me.lblID6.Name = "lblID6"
        Me.lblID6.Size = New System.Drawing.Size(66, 13)
        Me.lblID6.TabIndex = 0
        Me.lblID6.Text = "pageFilShort"
        Me.lblID6.Visible = False
        '
        'pageFilLong
        '
        Me.pageFilLong.Controls.Add(Me.lblID7)
        Me.pageFilLong.Controls.Add(Me.grpFilLongLongDesc)
        Me.pageFilLong.Name = "pageFilLong"
        Me.pageFilLong.Size = New System.Drawing.Size(447, 449)
        Me.pageFilLong.TabIndex = 6
        '
        'lblID7
        '
        Me.lblID7.AutoSize = True
        Me.lblID7.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblID7.Location = New System.Drawing.Point(3, 479)
        Me.lblID7.Name = "lblID7"
        Me.lblID7.Size = New System.Drawing.Size(65, 13)
        Me.lblID7.TabIndex = 1
        Me.lblID7.Text = "pageFilLong"
        Me.lblID7.Visible = False
        '
        'grpFilLongLongDesc
        '
        Me.grpFilLongLongDesc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFilLongLongDesc.Controls.Add(Me.picFilLong)
        Me.grpFilLongLongDesc.Controls.Add(Me.chkFilLng_HasHTML)
        Me.grpFilLongLongDesc.Controls.Add(Me.txbFilLng_DescriptionText)
        Me.grpFilLongLongDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFilLongLongDesc.Location = New System.Drawing.Point(3, 3)
        Me.grpFilLongLongDesc.Name = "grpFilLongLongDesc"
        Me.grpFilLongLongDesc.Size = New System.Drawing.Size(441, 443)
        Me.grpFilLongLongDesc.TabIndex = 0
        Me.grpFilLongLongDesc.TabStop = False
        Me.grpFilLongLongDesc.Text = "Long Description:"
        '
        'picFilLong
        '
        Me.picFilLong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picFilLong.BackColor = System.Drawing.SystemColors.Control
        Me.picFilLong.Image = CType(resources.GetObject("picFilLong.Image"), System.Drawing.Image)
        Me.picFilLong.Location = New System.Drawing.Point(414, 418)
        Me.picFilLong.Name = "picFilLong"
        Me.picFilLong.Size = New System.Drawing.Size(20, 20)
        Me.picFilLong.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFilLong.TabIndex = 11
        Me.picFilLong.TabStop = False
        '
        'chkFilLng_HasHTML
        '
        Me.chkFilLng_HasHTML.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkFilLng_HasHTML.AutoSize = True
        Me.chkFilLng_HasHTML.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFilLng_HasHTML.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilLng_HasHTML.Location = New System.Drawing.Point(5, 420)
        Me.chkFilLng_HasHTML.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFilLng_HasHTML.Name = "chkFilLng_HasHTML"
        Me.chkFilLng_HasHTML.Size = New System.Drawing.Size(151, 18)
        Me.chkFilLng_HasHTML.TabIndex = 3
        Me.chkFilLng_HasHTML.Text = "File/Text Contains HTML"
        Me.chkFilLng_HasHTML.UseVisualStyleBackColor = True
        '
        'txbFilLng_DescriptionText
        '
        Me.txbFilLng_DescriptionText.AcceptsReturn = True
        Me.txbFilLng_DescriptionText.AcceptsTab = True
        Me.txbFilLng_DescriptionText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txbFilLng_DescriptionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbFilLng_DescriptionText.Location = New System.Drawing.Point(6, 19)
        Me.txbFilLng_DescriptionText.MaxLength = 1048576
        Me.txbFilLng_DescriptionText.Multiline = True
        Me.txbFilLng_DescriptionText.Name = "txbFilLng_DescriptionText"
        Me.txbFilLng_DescriptionText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txbFilLng_DescriptionText.Size = New System.Drawing.Size(428, 393)
        Me.txbFilLng_DescriptionText.TabIndex = 2
        Me.txbFilLng_DescriptionText.WordWrap = False
        '
        'pageFilFound
        '
        Me.pageFilFound.Controls.Add(Me.lblID8)
        Me.pageFilFound.Controls.Add(Me.gpbFilFoundFoundText)
        Me.pageFilFound.Name = "pageFilFound"
        Me.pageFilFound.Size = New System.Drawing.Size(447, 449)
        Me.pageFilFound.TabIndex = 7
        '
        'lblID8
        '
        Me.lblID8.AutoSize = True
        Me.lblID8.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lblID8.Location = New System.Drawing.Point(0, 479)
        Me.lblID8.Name = "lblID8"
        Me.lblID8.Size = New System.Drawing.Size(71, 13)
        Me.lblID8.TabIndex = 1
        Me.lblID8.Text = "pageFilFound"
        Me.lblID8.Visible = False
        '
        'gpbFilFoundFoundText
        '
        Me.gpbFilFoundFoundText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpbFilFoundFoundText.Controls.Add(Me.gpbFilFoundDoNotProcess)
        Me.gpbFilFoundFoundText.Controls.Add(Me.picFilFound)
        Me.gpbFilFoundFoundText.Controls.Add(Me.txbFilFnd_Description)
        Me.gpbFilFoundFoundText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbFilFoundFoundText.Location = New System.Drawing.Point(3, 3)
        Me.gpbFilFoundFoundText.Name = "gpbFilFoundFoundText"
        Me.gpbFilFoundFoundText.Size = New System.Drawing.Size(441, 443)
        Me.gpbFilFoundFoundText.TabIndex = 0
        Me.gpbFilFoundFoundText.TabStop = False
        Me.gpbFilFoundFoundText.Text = "Found File / Text:"
        '
        'gpbFilFoundDoNotProcess
        '
        Me.gpbFilFoundDoNotProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gpbFilFoundDoNotProcess.Controls.Add(Me.chkFilFnd_IgnDestroyed)
        Me.gpbFilFoundDoNotProcess.Controls.Add(Me.chkFilFnd_IgnNotFounds)
        Me.gpbFilFoundDoNotProcess.Controls.Add(Me.chkFilFnd_IgnFounds)
        Me.gpbFilFoundDoNotProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbFilFoundDoNotProcess.Location = New System.Drawing.Point(6, 393)
        Me.gpbFilFoundDoNotProcess.Name = "gpbFilFoundDoNotProcess"
        Me.gpbFilFoundDoNotProcess.Size = New System.Drawing.Size(257, 44)
        Me.gpbFilFoundDoNotProcess.TabIndex = 14
        Me.gpbFilFoundDoNotProcess.TabStop = False
        Me.gpbFilFoundDoNotProcess.Text = "Do Not Include in Output:"
        '
        'chkFilFnd_IgnDestroyed
        '
        Me.chkFilFnd_IgnDestroyed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFilFnd_IgnDestroyed.AutoSize = True
        Me.chkFilFnd_IgnDestroyed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFilFnd_IgnDestroyed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilFnd_IgnDestroyed.Location = New System.Drawing.Point(167, 18)
        Me.chkFilFnd_IgnDestroyed.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFilFnd_IgnDestroyed.Name = "chkFilFnd_IgnDestroyed"
        Me.chkFilFnd_IgnDestroyed.Size = New System.Drawing.Size(80, 18)
        Me.chkFilFnd_IgnDestroyed.TabIndex = 5
        Me.chkFilFnd_IgnDestroyed.Text = "Destroyed"
        Me.chkFilFnd_IgnDestroyed.UseVisualStyleBackColor = True
        '
        'chkFilFnd_IgnNotFounds
        '
        Me.chkFilFnd_IgnNotFounds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFilFnd_IgnNotFounds.AutoSize = True
        Me.chkFilFnd_IgnNotFounds.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFilFnd_IgnNotFounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilFnd_IgnNotFounds.Location = New System.Drawing.Point(76, 18)
        Me.chkFilFnd_IgnNotFounds.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFilFnd_IgnNotFounds.Name = "chkFilFnd_IgnNotFounds"
        Me.chkFilFnd_IgnNotFounds.Size = New System.Drawing.Size(87, 18)
        Me.chkFilFnd_IgnNotFounds.TabIndex = 4
        Me.chkFilFnd_IgnNotFounds.Text = "Not Founds"
        Me.chkFilFnd_IgnNotFounds.UseVisualStyleBackColor = True
        '
        'chkFilFnd_IgnFounds
        '
        Me.chkFilFnd_IgnFounds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFilFnd_IgnFounds.AutoSize = True
        Me.chkFilFnd_IgnFounds.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFilFnd_IgnFounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilFnd_IgnFounds.Location = New System.Drawing.Point(5, 18)
        Me.chkFilFnd_IgnFounds.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFilFnd_IgnFounds.Name = "chkFilFnd_IgnFounds"
        Me.chkFilFnd_IgnFounds.Size = New System.Drawing.Size(67, 18)
        Me.chkFilFnd_IgnFounds.TabIndex = 3
        Me.chkFilFnd_IgnFounds.Text = "Founds"
        Me.chkFilFnd_IgnFounds.UseVisualStyleBackColor = True
        '
        'picFilFound
        '
        Me.picFilFound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picFilFound.BackColor = System.Drawing.SystemColors.Control
        Me.picFilFound.Image = CType(resources.GetObject("picFilFound.Image"), System.Drawing.Image)
        Me.picFilFound.Location = New System.Drawing.Point(414, 417)
        Me.picFilFound.Name = "picFilFound"
        Me.picFilFound.Size = New System.Drawing.Size(20, 20)
        Me.picFilFound.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFilFound.TabIndex = 13
        Me.picFilFound.TabStop = False
        '
        'txbFilFnd_Description
        '
        Me.txbFilFnd_Description.AcceptsReturn = True
        Me.txbFilFnd_Description.AcceptsTab = True
        Me.txbFilFnd_Description.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txbFilFnd_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbFilFnd_Description.Location = New System.Drawing.Point(6, 19)
        Me.txbFilFnd_Description.MaxLength = 1048576
        Me.txbFilFnd_Description.Multiline = True
        Me.txbFilFnd_Description.Name = "txbFilFnd_Description"
        Me.txbFilFnd_Description.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txbFilFnd_Description.Size = New System.Drawing.Size(428, 368)
        Me.txbFilFnd_Description.TabIndex = 12
        Me.txbFilFnd_Description.WordWrap = False
        '
        'btn_OK
        '
        Me.btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_OK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OK.Location = New System.Drawing.Point(443, 16)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.btn_OK.TabIndex = 2
        Me.btn_OK.Text = "&OK"
        Me.btn_OK.UseVisualStyleBackColor = True
        '
        'btn_Defaults
        '
        Me.btn_Defaults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Defaults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Defaults.Location = New System.Drawing.Point(5, 16)
        Me.btn_Defaults.Name = "btn_Defaults"
        Me.btn_Defaults.Size = New System.Drawing.Size(75, 23)
        Me.btn_Defaults.TabIndex = 1
        Me.btn_Defaults.Text = "&Defaults"
        Me.btn_Defaults.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cancel.Location = New System.Drawing.Point(524, 16)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_Cancel.TabIndex = 0
        Me.btn_Cancel.Text = "&Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'imgList
        '
        Me.imgList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'frm_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 508)
        Me.Controls.Add(Me.splButtons)
        Me.Icon = My.Resources.res_Icons.icoProgram
        Me.Name = "frm_Settings"
        Me.Text = "NGS»GPX Settings"
        Me.splButtons.Panel1.ResumeLayout(False)
        Me.splButtons.Panel2.ResumeLayout(False)
        Me.splButtons.ResumeLayout(False)
        Me.splTree.Panel1.ResumeLayout(False)
        Me.splTree.Panel2.ResumeLayout(False)
        Me.splTree.ResumeLayout(False)
        Me.mpPages.ResumeLayout(False)
        Me.pagePrc.ResumeLayout(False)
        Me.pagePrc.PerformLayout()
        Me.grpPrcFigureTime.ResumeLayout(False)
        Me.grpPrcFigureTime.PerformLayout()
        Me.grpPrcFileNaming.ResumeLayout(False)
        Me.grpPrcFileNaming.PerformLayout()
        Me.pagePgm.ResumeLayout(False)
        Me.pagePgm.PerformLayout()
        Me.gpbPgmUnknownName.ResumeLayout(False)
        Me.gpbPgmUnknownName.PerformLayout()
        Me.grpPgmUseVisualStyle.ResumeLayout(False)
        Me.grpPgmUseVisualStyle.PerformLayout()
        Me.pagePrcInput.ResumeLayout(False)
        Me.pagePrcInput.PerformLayout()
        Me.grpPrcInputStationRecoveries.ResumeLayout(False)
        Me.grpPrcInputStationRecoveries.PerformLayout()
        Me.grpPrcInDatasheets.ResumeLayout(False)
        Me.grpPrcInDatasheets.PerformLayout()
        Me.pagePrcOutput.ResumeLayout(False)
        Me.pagePrcOutput.PerformLayout()
        Me.gpbPrcOutputOutputFields.ResumeLayout(False)
        Me.gpbPrcOutputOutputFields.PerformLayout()
        Me.grpPrcOutputAltitude.ResumeLayout(False)
        Me.grpPrcOutputAltitude.PerformLayout()
        Me.grpPrcOutputStationRecoveries.ResumeLayout(False)
        Me.grpPrcOutputStationRecoveries.PerformLayout()
        Me.grpPrcOutputReferenceMarks.ResumeLayout(False)
        Me.grpPrcOutputReferenceMarks.PerformLayout()
        Me.pageFil.ResumeLayout(False)
        Me.pageFil.PerformLayout()
        Me.gpbFilTokens.ResumeLayout(False)
        Me.gpbFilTokens.PerformLayout()
        Me.grpFilFileSettings.ResumeLayout(False)
        Me.grpFilFileSettings.PerformLayout()
        Me.pageFilShort.ResumeLayout(False)
        Me.pageFilShort.PerformLayout()
        Me.gpbFilShortShortDesc.ResumeLayout(False)
        Me.gpbFilShortShortDesc.PerformLayout()
        CType(Me.picFilShort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageFilLong.ResumeLayout(False)
        Me.pageFilLong.PerformLayout()
        Me.grpFilLongLongDesc.ResumeLayout(False)
        Me.grpFilLongLongDesc.PerformLayout()
        CType(Me.picFilLong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageFilFound.ResumeLayout(False)
        Me.pageFilFound.PerformLayout()
        Me.gpbFilFoundFoundText.ResumeLayout(False)
        Me.gpbFilFoundFoundText.PerformLayout()
        Me.gpbFilFoundDoNotProcess.ResumeLayout(False)
        Me.gpbFilFoundDoNotProcess.PerformLayout()
        CType(Me.picFilFound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents splButtons As System.Windows.Forms.SplitContainer
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Defaults As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents splTree As System.Windows.Forms.SplitContainer
    Friend WithEvents treeView As System.Windows.Forms.TreeView
    Friend WithEvents mpPages As NGSGPX.Controls.MultiPaneControl
    Friend WithEvents pagePrc As NGSGPX.Controls.MultiPanePage
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents pagePgm As NGSGPX.Controls.MultiPanePage
    Friend WithEvents lblID1 As System.Windows.Forms.Label
    Friend WithEvents gpbPgmUnknownName As System.Windows.Forms.GroupBox
    Friend WithEvents grpPgmUseVisualStyle As System.Windows.Forms.GroupBox
    Friend WithEvents chkPgm_UseVisualStyles As System.Windows.Forms.CheckBox
    Friend WithEvents lblUnknownName As System.Windows.Forms.Label
    Friend WithEvents txbPgm_Unknown As System.Windows.Forms.TextBox
    Friend WithEvents lblID2 As System.Windows.Forms.Label
    Friend WithEvents grpPrcFigureTime As System.Windows.Forms.GroupBox
    Friend WithEvents grpPrcFileNaming As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrc_GenerateFilename As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrc_FigureTime As System.Windows.Forms.CheckBox
    Friend WithEvents pagePrcInput As NGSGPX.Controls.MultiPanePage
    Friend WithEvents grpPrcInputStationRecoveries As System.Windows.Forms.GroupBox
    Friend WithEvents grpPrcInDatasheets As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrcIn_TransNonPub As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcIn_DBDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcIn_MarkFTF As System.Windows.Forms.CheckBox
    Friend WithEvents lblGCUserID As System.Windows.Forms.Label
    Friend WithEvents txbPrcIn_GCUserID As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblGCUserName As System.Windows.Forms.Label
    Friend WithEvents txbPrcIn_GCUserName As System.Windows.Forms.TextBox
    Friend WithEvents txbPrcIn_NGSInitials As System.Windows.Forms.TextBox
    Friend WithEvents chkPrcIn_UseNGSInitials As System.Windows.Forms.CheckBox
    Friend WithEvents lblID3 As System.Windows.Forms.Label
    Friend WithEvents pagePrcOutput As NGSGPX.Controls.MultiPanePage
    Friend WithEvents lblID4 As System.Windows.Forms.Label
    Friend WithEvents grpPrcOutputAltitude As System.Windows.Forms.GroupBox
    Friend WithEvents grpPrcOutputStationRecoveries As System.Windows.Forms.GroupBox
    Friend WithEvents grpPrcOutputReferenceMarks As System.Windows.Forms.GroupBox
    Friend WithEvents gpbPrcOutputOutputFields As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrcOut_UseGSAKURI As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_UpdateFromMain As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_UseApproxMarks As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_UseReferenceMarks As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_AltInU2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_AltInFeet As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_MarkDestroyed As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_UseLogs As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_CountyInCountry As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_UseTypeField As System.Windows.Forms.CheckBox
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents cmbPrcOut_URL As System.Windows.Forms.ComboBox
    Friend WithEvents pageFil As NGSGPX.Controls.MultiPanePage
    Friend WithEvents gpbFilTokens As System.Windows.Forms.GroupBox
    Friend WithEvents grpFilFileSettings As System.Windows.Forms.GroupBox
    Friend WithEvents chkFil_RememberFound As System.Windows.Forms.CheckBox
    Friend WithEvents chkFil_RememberDesc As System.Windows.Forms.CheckBox
    Friend WithEvents lblID5 As System.Windows.Forms.Label
    Friend WithEvents chkFil_ConvCRToBR As System.Windows.Forms.CheckBox
    Friend WithEvents pageFilShort As NGSGPX.Controls.MultiPanePage
    Friend WithEvents lblID6 As System.Windows.Forms.Label
    Friend WithEvents gpbFilShortShortDesc As System.Windows.Forms.GroupBox
    Friend WithEvents chkFilSht_HasHTML As System.Windows.Forms.CheckBox
    Friend WithEvents txbFilSht_DescriptionText As System.Windows.Forms.TextBox
    Friend WithEvents picFilShort As System.Windows.Forms.PictureBox
    Friend WithEvents pageFilLong As NGSGPX.Controls.MultiPanePage
    Friend WithEvents lblID7 As System.Windows.Forms.Label
    Friend WithEvents grpFilLongLongDesc As System.Windows.Forms.GroupBox
    Friend WithEvents chkFilLng_HasHTML As System.Windows.Forms.CheckBox
    Friend WithEvents txbFilLng_DescriptionText As System.Windows.Forms.TextBox
    Friend WithEvents picFilLong As System.Windows.Forms.PictureBox
    Friend WithEvents pageFilFound As NGSGPX.Controls.MultiPanePage
    Friend WithEvents lblID8 As System.Windows.Forms.Label
    Friend WithEvents gpbFilFoundFoundText As System.Windows.Forms.GroupBox
    Friend WithEvents gpbFilFoundDoNotProcess As System.Windows.Forms.GroupBox
    Friend WithEvents chkFilFnd_IgnDestroyed As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilFnd_IgnNotFounds As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilFnd_IgnFounds As System.Windows.Forms.CheckBox
    Friend WithEvents picFilFound As System.Windows.Forms.PictureBox
    Friend WithEvents txbFilFnd_Description As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkPrcOut_DestroyedMarkFound As System.Windows.Forms.CheckBox
    Friend WithEvents chkMarkCorrected As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdateCoords As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrcOut_UseOldAssignments As System.Windows.Forms.CheckBox
End Class
