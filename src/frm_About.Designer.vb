<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_About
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
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblThanks = New System.Windows.Forms.Label
        Me.lblHelpLink = New System.Windows.Forms.LinkLabel
        Me.lblHelp = New System.Windows.Forms.Label
        Me.lblSiteLink = New System.Windows.Forms.LinkLabel
        Me.lblSite = New System.Windows.Forms.Label
        Me.lblAuthor = New System.Windows.Forms.LinkLabel
        Me.gpbSeparator = New System.Windows.Forms.GroupBox
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(375, 34)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "NGS»GPX"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(272, 24)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(105, 14)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "v2.0.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblThanks
        '
        Me.lblThanks.BackColor = System.Drawing.Color.Transparent
        Me.lblThanks.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblThanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThanks.Location = New System.Drawing.Point(0, 218)
        Me.lblThanks.Name = "lblThanks"
        Me.lblThanks.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.lblThanks.Size = New System.Drawing.Size(399, 49)
        Me.lblThanks.TabIndex = 2
        Me.lblThanks.Text = "Special Thanks:"
        Me.lblThanks.UseMnemonic = False
        '
        'lblHelpLink
        '
        Me.lblHelpLink.ActiveLinkColor = System.Drawing.Color.DarkGreen
        Me.lblHelpLink.AutoSize = True
        Me.lblHelpLink.BackColor = System.Drawing.Color.Transparent
        Me.lblHelpLink.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpLink.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblHelpLink.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lblHelpLink.Location = New System.Drawing.Point(111, 120)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(207, 16)
        Me.lblHelpLink.TabIndex = 8
        Me.lblHelpLink.TabStop = True
        Me.lblHelpLink.Text = "http://www.benchmarktool.example/help"
        Me.lblHelpLink.VisitedLinkColor = System.Drawing.Color.Indigo
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(12, 120)
        Me.lblHelp.Margin = New System.Windows.Forms.Padding(3)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(87, 16)
        Me.lblHelp.TabIndex = 5
        Me.lblHelp.Text = "Online Help:"
        '
        'lblSiteLink
        '
        Me.lblSiteLink.ActiveLinkColor = System.Drawing.Color.DarkGreen
        Me.lblSiteLink.AutoSize = True
        Me.lblSiteLink.BackColor = System.Drawing.Color.Transparent
        Me.lblSiteLink.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiteLink.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblSiteLink.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lblSiteLink.Location = New System.Drawing.Point(111, 96)
        Me.lblSiteLink.Name = "lblSiteLink"
        Me.lblSiteLink.Size = New System.Drawing.Size(179, 16)
        Me.lblSiteLink.TabIndex = 7
        Me.lblSiteLink.TabStop = True
        Me.lblSiteLink.Text = "http://www.benchmarktool.example/"
        Me.lblSiteLink.VisitedLinkColor = System.Drawing.Color.Indigo
        '
        'lblSite
        '
        Me.lblSite.AutoSize = True
        Me.lblSite.BackColor = System.Drawing.Color.Transparent
        Me.lblSite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSite.Location = New System.Drawing.Point(12, 96)
        Me.lblSite.Margin = New System.Windows.Forms.Padding(3)
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Size = New System.Drawing.Size(83, 16)
        Me.lblSite.TabIndex = 4
        Me.lblSite.Text = "Online Site:"
        '
        'lblAuthor
        '
        Me.lblAuthor.ActiveLinkColor = System.Drawing.Color.DarkGreen
        Me.lblAuthor.AutoSize = True
        Me.lblAuthor.BackColor = System.Drawing.Color.Transparent
        Me.lblAuthor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuthor.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblAuthor.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lblAuthor.Location = New System.Drawing.Point(12, 45)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(138, 16)
        Me.lblAuthor.TabIndex = 6
        Me.lblAuthor.TabStop = True
        Me.lblAuthor.Text = "Jane ""Pathfinder"" Doe"
        Me.lblAuthor.VisitedLinkColor = System.Drawing.Color.Indigo
        '
        'gpbSeparator
        '
        Me.gpbSeparator.BackColor = System.Drawing.Color.Transparent
        Me.gpbSeparator.Location = New System.Drawing.Point(12, 207)
        Me.gpbSeparator.Name = "gpbSeparator"
        Me.gpbSeparator.Size = New System.Drawing.Size(375, 8)
        Me.gpbSeparator.TabIndex = 9
        Me.gpbSeparator.TabStop = False
        '
        'frm_About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 267)
        Me.Controls.Add(Me.gpbSeparator)
        Me.Controls.Add(Me.lblHelpLink)
        Me.Controls.Add(Me.lblSiteLink)
        Me.Controls.Add(Me.lblAuthor)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.lblSite)
        Me.Controls.Add(Me.lblThanks)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblTitle)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = My.Resources.res_Icons.icoProgram
        Me.Name = "frm_About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblThanks As System.Windows.Forms.Label
    Friend WithEvents lblHelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblSiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents lblAuthor As System.Windows.Forms.LinkLabel
    Friend WithEvents gpbSeparator As System.Windows.Forms.GroupBox
End Class
