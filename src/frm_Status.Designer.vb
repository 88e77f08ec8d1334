<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Status
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblProcessing = New System.Windows.Forms.Label
        Me.btnCloseCancel = New System.Windows.Forms.Button
        Me.lblFounds = New System.Windows.Forms.RichTextBox
        Me.lblProgress1 = New System.Windows.Forms.RichTextBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblProgress2 = New System.Windows.Forms.RichTextBox
        Me.barProgress = New System.Windows.Forms.ProgressBar
        Me.lblPercent = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblProcessing
        '
        Me.lblProcessing.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lblProcessing.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblProcessing.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessing.Location = New System.Drawing.Point(8, 8)
        Me.lblProcessing.Margin = New System.Windows.Forms.Padding(2)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(415, 14)
        Me.lblProcessing.TabIndex = 1
        '
        'btnCloseCancel
        '
        Me.btnCloseCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCloseCancel.Location = New System.Drawing.Point(403, 82)
        Me.btnCloseCancel.Name = "btnCloseCancel"
        Me.btnCloseCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCloseCancel.TabIndex = 2
        Me.btnCloseCancel.Text = "C / C"
        Me.btnCloseCancel.UseVisualStyleBackColor = True
        '
        'lblFounds
        '
        Me.lblFounds.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFounds.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lblFounds.DetectUrls = False
        Me.lblFounds.Location = New System.Drawing.Point(11, 92)
        Me.lblFounds.Margin = New System.Windows.Forms.Padding(2)
        Me.lblFounds.MaxLength = 255
        Me.lblFounds.Multiline = False
        Me.lblFounds.Name = "lblFounds"
        Me.lblFounds.ReadOnly = True
        Me.lblFounds.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblFounds.Size = New System.Drawing.Size(384, 14)
        Me.lblFounds.TabIndex = 4
        Me.lblFounds.TabStop = False
        Me.lblFounds.Text = ""
        Me.lblFounds.WordWrap = False
        '
        'lblProgress1
        '
        Me.lblProgress1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblProgress1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lblProgress1.DetectUrls = False
        Me.lblProgress1.Location = New System.Drawing.Point(11, 58)
        Me.lblProgress1.Margin = New System.Windows.Forms.Padding(2)
        Me.lblProgress1.MaxLength = 255
        Me.lblProgress1.Multiline = False
        Me.lblProgress1.Name = "lblProgress1"
        Me.lblProgress1.ReadOnly = True
        Me.lblProgress1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblProgress1.Size = New System.Drawing.Size(338, 14)
        Me.lblProgress1.TabIndex = 5
        Me.lblProgress1.TabStop = False
        Me.lblProgress1.Text = ""
        Me.lblProgress1.WordWrap = False
        '
        'lblTime
        '
        Me.lblTime.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lblTime.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(353, 58)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(2)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(125, 14)
        Me.lblTime.TabIndex = 6
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProgress2
        '
        Me.lblProgress2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblProgress2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lblProgress2.DetectUrls = False
        Me.lblProgress2.Location = New System.Drawing.Point(11, 75)
        Me.lblProgress2.Margin = New System.Windows.Forms.Padding(2)
        Me.lblProgress2.MaxLength = 255
        Me.lblProgress2.Multiline = False
        Me.lblProgress2.Name = "lblProgress2"
        Me.lblProgress2.ReadOnly = True
        Me.lblProgress2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblProgress2.Size = New System.Drawing.Size(384, 14)
        Me.lblProgress2.TabIndex = 7
        Me.lblProgress2.TabStop = False
        Me.lblProgress2.Text = ""
        Me.lblProgress2.WordWrap = False
        '
        'barProgress
        '
        Me.barProgress.BackColor = System.Drawing.SystemColors.ControlDark
        Me.barProgress.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.barProgress.Location = New System.Drawing.Point(8, 28)
        Me.barProgress.Maximum = 10000
        Me.barProgress.Name = "barProgress"
        Me.barProgress.Size = New System.Drawing.Size(471, 23)
        Me.barProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.barProgress.TabIndex = 8
        Me.barProgress.Value = 5000
        '
        'lblPercent
        '
        Me.lblPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblPercent.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblPercent.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPercent.Location = New System.Drawing.Point(434, 14)
        Me.lblPercent.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(46, 15)
        Me.lblPercent.TabIndex = 9
        Me.lblPercent.Text = "100.0%"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frm_Status
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(489, 117)
        Me.ControlBox = False
        Me.Controls.Add(Me.barProgress)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.lblProgress2)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblProgress1)
        Me.Controls.Add(Me.lblFounds)
        Me.Controls.Add(Me.btnCloseCancel)
        Me.Controls.Add(Me.lblProcessing)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = My.Resources.res_Icons.icoProgram
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(499, 146)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(499, 146)
        Me.Name = "frm_Status"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "NGS»GPX Processing"
        Me.Text = "NGS»GPX Processing"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblProcessing As System.Windows.Forms.Label
    Friend WithEvents btnCloseCancel As System.Windows.Forms.Button
    Friend WithEvents lblFounds As System.Windows.Forms.RichTextBox
    Friend WithEvents lblProgress1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblProgress2 As System.Windows.Forms.RichTextBox
    Friend WithEvents barProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPercent As System.Windows.Forms.Label
End Class
