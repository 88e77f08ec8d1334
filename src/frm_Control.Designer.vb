<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Control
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
        Me.lblInput = New System.Windows.Forms.Label
        Me.txbInput = New System.Windows.Forms.TextBox
        Me.btnInput = New System.Windows.Forms.Button
        Me.lblOutput = New System.Windows.Forms.Label
        Me.txbOutput = New System.Windows.Forms.TextBox
        Me.btnOutput = New System.Windows.Forms.Button
        Me.btnProcess = New System.Windows.Forms.Button
        Me.btnSettings = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'lblInput
        '
        Me.lblInput.AutoSize = True
        Me.lblInput.Location = New System.Drawing.Point(8, 10)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(80, 13)
        Me.lblInput.TabIndex = 0
        Me.lblInput.Text = "Datasheet File:"
        '
        'txbInput
        '
        Me.txbInput.Location = New System.Drawing.Point(8, 26)
        Me.txbInput.Name = "txbInput"
        Me.txbInput.Size = New System.Drawing.Size(330, 20)
        Me.txbInput.TabIndex = 1
        '
        'btnInput
        '
        Me.btnInput.Location = New System.Drawing.Point(344, 25)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(30, 22)
        Me.btnInput.TabIndex = 2
        Me.btnInput.Text = "..."
        Me.btnInput.UseVisualStyleBackColor = True
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.Location = New System.Drawing.Point(8, 54)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(52, 13)
        Me.lblOutput.TabIndex = 3
        Me.lblOutput.Text = "GPX File:"
        '
        'txbOutput
        '
        Me.txbOutput.Location = New System.Drawing.Point(8, 70)
        Me.txbOutput.Name = "txbOutput"
        Me.txbOutput.Size = New System.Drawing.Size(330, 20)
        Me.txbOutput.TabIndex = 4
        '
        'btnOutput
        '
        Me.btnOutput.Location = New System.Drawing.Point(344, 69)
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.Size = New System.Drawing.Size(30, 22)
        Me.btnOutput.TabIndex = 5
        Me.btnOutput.Text = "..."
        Me.btnOutput.UseVisualStyleBackColor = True
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(8, 104)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(85, 25)
        Me.btnProcess.TabIndex = 6
        Me.btnProcess.Text = "&Convert"
        Me.btnProcess.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(99, 104)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(85, 25)
        Me.btnSettings.TabIndex = 7
        Me.btnSettings.Text = "&Settings"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(190, 104)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(85, 25)
        Me.btnAbout.TabIndex = 8
        Me.btnAbout.Text = "&About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(289, 104)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 25)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.Filter = "Datasheet Files (*.txt;*.dat)|*.txt;*.dat|All Files (*.*)|*.*"
        Me.dlgOpenFile.Title = "Select Datasheet File"
        '
        'dlgSaveFile
        '
        Me.dlgSaveFile.DefaultExt = "gpx"
        Me.dlgSaveFile.Filter = "GPX Files (*.gpx)|*.gpx|All Files (*.*)|*.*"
        Me.dlgSaveFile.Title = "Select GPX File"
        '
        'frm_Control
        '
        Me.AcceptButton = Me.btnProcess
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(382, 137)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnProcess)
        Me.Controls.Add(Me.btnOutput)
        Me.Controls.Add(Me.txbOutput)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.btnInput)
        Me.Controls.Add(Me.txbInput)
        Me.Controls.Add(Me.lblInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.res_Icons.icoProgram
        Me.MaximizeBox = False
        Me.Name = "frm_Control"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents txbInput As System.Windows.Forms.TextBox
    Friend WithEvents btnInput As System.Windows.Forms.Button
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents txbOutput As System.Windows.Forms.TextBox
    Friend WithEvents btnOutput As System.Windows.Forms.Button
    Friend WithEvents btnProcess As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
End Class
