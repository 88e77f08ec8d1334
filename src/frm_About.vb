Public Class frm_About

    Public Sub New()
        InitializeComponent()

        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.CacheText Or ControlStyles.OptimizedDoubleBuffer, True)

        ChangeFont(Me)

    End Sub

    ''' <summary>
    ''' Replaces the designer's version text with the running assembly's file version.
    ''' </summary>
    Private Sub frm_About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Display file version.
        lblAbout_2.Text = "v" & FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).FileVersion
        lblAbout_3.Text = "Special Thanks to Alex, author of GSAK and all the Benchmark hunters on the GSAK forums."

        ' Remove the link labels in the text strings
        ' and create new hyperlinks in the LinkLabels. 
        lblAbout_7.Links.Clear()
        ' Links span the whole current text, so changing the text later leaves them misaligned.
        lblAbout_7.Links.Add(0, lblAbout_7.Text.Length, "mailto:jane.doe@benchmarktool.example")

        lblAbout_8.Links.Clear()
        lblAbout_8.Links.Add(0, lblAbout_8.Text.Length, "http://www.benchmarktool.example")

        lblAbout_9.Links.Clear()
        lblAbout_9.Links.Add(0, lblAbout_9.Text.Length, "http://www.benchmarktool.example/help")


    End Sub

    ''' <summary>
    ''' Shared by all three links, so each label must keep exactly one link at index 0 whose target
    ''' the shell can open.
    ''' </summary>
    Private Sub lblAbout_8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout_7.LinkClicked, lblAbout_8.LinkClicked, lblAbout_9.LinkClicked

        ' Mark the link of the LinkLabel as visited.
        CType(sender, System.Windows.Forms.LinkLabel).Links(0).Visited = True

        ' Display the appropriate link based on the value of the 
        ' LinkData property of the Link object.
        System.Diagnostics.Process.Start(CType(sender, System.Windows.Forms.LinkLabel).Links(0).LinkData)

    End Sub

    ''' <summary>
    ''' Clicks that land on a child label go to that label, not here.
    ''' </summary>
    Private Sub frm_About_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

        Me.Close()

    End Sub

End Class
