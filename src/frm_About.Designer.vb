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
        Me.lblAbout_1 = New System.Windows.Forms.Label
        Me.lblAbout_2 = New System.Windows.Forms.Label
        Me.lblAbout_3 = New System.Windows.Forms.Label
        Me.lblAbout_9 = New System.Windows.Forms.LinkLabel
        Me.lblAbout_6 = New System.Windows.Forms.Label
        Me.lblAbout_8 = New System.Windows.Forms.LinkLabel
        Me.lblAbout_5 = New System.Windows.Forms.Label
        Me.lblAbout_7 = New System.Windows.Forms.LinkLabel
        Me.gpbAbout_1 = New System.Windows.Forms.GroupBox
        Me.SuspendLayout()
        '
        'lblAbout_1
        '
        Me.lblAbout_1.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAbout_1.Location = New System.Drawing.Point(12, 10)
        Me.lblAbout_1.Name = "lblAbout_1"
        Me.lblAbout_1.Size = New System.Drawing.Size(375, 34)
        Me.lblAbout_1.TabIndex = 0
        Me.lblAbout_1.Text = "NGS»GPX"
        Me.lblAbout_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAbout_2
        '
        Me.lblAbout_2.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout_2.Location = New System.Drawing.Point(272, 24)
        Me.lblAbout_2.Name = "lblAbout_2"
        Me.lblAbout_2.Size = New System.Drawing.Size(105, 14)
        Me.lblAbout_2.TabIndex = 1
        Me.lblAbout_2.Text = "v2.0.0"
        Me.lblAbout_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAbout_3
        '
        Me.lblAbout_3.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAbout_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout_3.Location = New System.Drawing.Point(0, 218)
        Me.lblAbout_3.Name = "lblAbout_3"
        Me.lblAbout_3.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.lblAbout_3.Size = New System.Drawing.Size(399, 49)
        Me.lblAbout_3.TabIndex = 2
        Me.lblAbout_3.Text = "Special Thanks:"
        Me.lblAbout_3.UseMnemonic = False
        '
        'lblAbout_9
        '
        Me.lblAbout_9.ActiveLinkColor = System.Drawing.Color.DarkGreen
        Me.lblAbout_9.AutoSize = True
        Me.lblAbout_9.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout_9.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblAbout_9.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lblAbout_9.Location = New System.Drawing.Point(111, 120)
        Me.lblAbout_9.Name = "lblAbout_9"
        Me.lblAbout_9.Size = New System.Drawing.Size(207, 16)
        Me.lblAbout_9.TabIndex = 8
        Me.lblAbout_9.TabStop = True
        Me.lblAbout_9.Text = "http://www.benchmarktool.example/help"
        Me.lblAbout_9.VisitedLinkColor = System.Drawing.Color.Indigo
        '
        'lblAbout_6
        '
        Me.lblAbout_6.AutoSize = True
        Me.lblAbout_6.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout_6.Location = New System.Drawing.Point(12, 120)
        Me.lblAbout_6.Margin = New System.Windows.Forms.Padding(3)
        Me.lblAbout_6.Name = "lblAbout_6"
        Me.lblAbout_6.Size = New System.Drawing.Size(87, 16)
        Me.lblAbout_6.TabIndex = 5
        Me.lblAbout_6.Text = "Online Help:"
        '
        'lblAbout_8
        '
        Me.lblAbout_8.ActiveLinkColor = System.Drawing.Color.DarkGreen
        Me.lblAbout_8.AutoSize = True
        Me.lblAbout_8.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout_8.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblAbout_8.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lblAbout_8.Location = New System.Drawing.Point(111, 96)
        Me.lblAbout_8.Name = "lblAbout_8"
        Me.lblAbout_8.Size = New System.Drawing.Size(179, 16)
        Me.lblAbout_8.TabIndex = 7
        Me.lblAbout_8.TabStop = True
        Me.lblAbout_8.Text = "http://www.benchmarktool.example/"
        Me.lblAbout_8.VisitedLinkColor = System.Drawing.Color.Indigo
        '
        'lblAbout_5
        '
        Me.lblAbout_5.AutoSize = True
        Me.lblAbout_5.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout_5.Location = New System.Drawing.Point(12, 96)
        Me.lblAbout_5.Margin = New System.Windows.Forms.Padding(3)
        Me.lblAbout_5.Name = "lblAbout_5"
        Me.lblAbout_5.Size = New System.Drawing.Size(83, 16)
        Me.lblAbout_5.TabIndex = 4
        Me.lblAbout_5.Text = "Online Site:"
        '
        'lblAbout_7
        '
        Me.lblAbout_7.ActiveLinkColor = System.Drawing.Color.DarkGreen
        Me.lblAbout_7.AutoSize = True
        Me.lblAbout_7.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout_7.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblAbout_7.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lblAbout_7.Location = New System.Drawing.Point(12, 45)
        Me.lblAbout_7.Name = "lblAbout_7"
        Me.lblAbout_7.Size = New System.Drawing.Size(138, 16)
        Me.lblAbout_7.TabIndex = 6
        Me.lblAbout_7.TabStop = True
        Me.lblAbout_7.Text = "Jane ""Pathfinder"" Doe"
        Me.lblAbout_7.VisitedLinkColor = System.Drawing.Color.Indigo
        '
        'gpbAbout_1
        '
        Me.gpbAbout_1.BackColor = System.Drawing.Color.Transparent
        Me.gpbAbout_1.Location = New System.Drawing.Point(12, 207)
        Me.gpbAbout_1.Name = "gpbAbout_1"
        Me.gpbAbout_1.Size = New System.Drawing.Size(375, 8)
        Me.gpbAbout_1.TabIndex = 9
        Me.gpbAbout_1.TabStop = False
        '
        'frm_About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 267)
        Me.Controls.Add(Me.gpbAbout_1)
        Me.Controls.Add(Me.lblAbout_9)
        Me.Controls.Add(Me.lblAbout_8)
        Me.Controls.Add(Me.lblAbout_7)
        Me.Controls.Add(Me.lblAbout_6)
        Me.Controls.Add(Me.lblAbout_5)
        Me.Controls.Add(Me.lblAbout_3)
        Me.Controls.Add(Me.lblAbout_2)
        Me.Controls.Add(Me.lblAbout_1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = My.Resources.res_Icons.icoProgram
        Me.Name = "frm_About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAbout_1 As System.Windows.Forms.Label
    Friend WithEvents lblAbout_2 As System.Windows.Forms.Label
    Friend WithEvents lblAbout_3 As System.Windows.Forms.Label
    Friend WithEvents lblAbout_9 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAbout_6 As System.Windows.Forms.Label
    Friend WithEvents lblAbout_8 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAbout_5 As System.Windows.Forms.Label
    Friend WithEvents lblAbout_7 As System.Windows.Forms.LinkLabel
    Friend WithEvents gpbAbout_1 As System.Windows.Forms.GroupBox
End Class
