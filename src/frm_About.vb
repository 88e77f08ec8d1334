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
        lblVersion.Text = "v" & FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).FileVersion
        lblThanks.Text = "Special Thanks to Alex, author of GSAK and all the Benchmark hunters on the GSAK forums."

        ' Remove the link labels in the text strings
        ' and create new hyperlinks in the LinkLabels. 
        lblAuthor.Links.Clear()
        ' Links span the whole current text, so changing the text later leaves them misaligned.
        lblAuthor.Links.Add(0, lblAuthor.Text.Length, "mailto:jane.doe@benchmarktool.example")

        lblSiteLink.Links.Clear()
        lblSiteLink.Links.Add(0, lblSiteLink.Text.Length, "http://www.benchmarktool.example")

        lblHelpLink.Links.Clear()
        lblHelpLink.Links.Add(0, lblHelpLink.Text.Length, "http://www.benchmarktool.example/help")


    End Sub

    ''' <summary>
    ''' Shared by all three links, so each label must keep exactly one link at index 0 whose target
    ''' the shell can open.
    ''' </summary>
    Private Sub lblLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAuthor.LinkClicked, lblSiteLink.LinkClicked, lblHelpLink.LinkClicked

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
