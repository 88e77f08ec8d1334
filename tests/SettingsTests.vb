''' <summary>
''' Drives the settings window on the UI thread. Selecting each tree node must show only the page
''' whose Name equals that node's Tag. OK must write the settings to disk, while Cancel must drop
''' edits and show the saved value again. The second test puts the original unknown-name setting
''' back at the end.
''' </summary>
<Collection("Program")>
Public Class SettingsTests
    <Fact>
    Public Sub EachNodeShowsOnlyItsOwnPage()
        OnUi(Sub()
                 FormSettings.Show()
                 Dim nodes As New List(Of TreeNode)
                 For Each node As TreeNode In FormSettings.treeView.Nodes
                     nodes.Add(node)
                     nodes.AddRange(node.Nodes.Cast(Of TreeNode))
                 Next
                 ' The count takes in top-level nodes and their direct children only.
                 Assert.Equal(8, nodes.Count)
                 For Each node As TreeNode In nodes
                     FormSettings.treeView.SelectedNode = node
                     For Each page As Control In FormSettings.mpPages.Controls
                         Assert.Equal(page.Name = CStr(node.Tag), page.Visible)
                     Next
                 Next
                 FormSettings.Hide()
             End Sub)
    End Sub

    <Fact>
    Public Sub OkSavesToDiskAndCancelDiscardsEdits()
        OnUi(Sub()
                 Dim saved As String = NGSGPX.My.MySettings.Default.pgmUnknownName
                 FormSettings.Show()
                 FormSettings.txbPgm_Unknown.Text = "Nobody"
                 FormSettings.btn_OK.PerformClick()
                 ' Reload reads back what was saved, so the check passes only if OK wrote to disk.
                 NGSGPX.My.MySettings.Default.Reload()
                 Assert.Equal("Nobody", NGSGPX.My.MySettings.Default.pgmUnknownName)
                 FormSettings.Show()
                 FormSettings.txbPgm_Unknown.Text = "Somebody"
                 FormSettings.btn_Cancel.PerformClick()
                 Assert.Equal("Nobody", FormSettings.txbPgm_Unknown.Text)
                 FormSettings.Show()
                 ' The original value is saved again so later tests see it.
                 FormSettings.txbPgm_Unknown.Text = saved
                 FormSettings.btn_OK.PerformClick()
             End Sub)
    End Sub
End Class
