Imports System.IO

''' <summary>
''' The project tree: opening a folder, reloading, new files in it, opening its files and closing it.
''' </summary>
Public Class ProjectTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance per test, so every test gets a fresh folder built by the
    ''' constructor.
    ''' </summary>
    Private ReadOnly folder As String = UI.NewFolder()

    ''' <summary>
    ''' One subfolder and one file of each kind give the tree one node of each image type.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(folder, "css"))
        File.WriteAllText(Path.Combine(folder, "index.php"), "<?php ?>")
        File.WriteAllText(Path.Combine(folder, "page.html"), "")
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "")
        File.WriteAllText(Path.Combine(folder, "css", "site.css"), "")
    End Sub

    ''' <summary>
    ''' Closes the tabs any test opened, on the UI thread.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Run(AddressOf UI.CloseTabs)
    End Sub

    ''' <summary>
    ''' Opens the test's folder through Project > Open project folder.
    ''' </summary>
    Private Function OpenProject() As TreeNode
        Dim frm As MainFrm = UI.Main()
        ' Setting the location first lets the dialog open on the test's folder, so clicking OK
        ' chooses it.
        UI.Settings.PROJECT_LOC = folder
        Dim dialog As Form = UI.Answer(Sub(d) UI.Click(d, "OK"), Sub() frm.OpenProjectToolStripMenuItem.PerformClick())
        Assert.NotNull(dialog)
        ' The folder becomes the single root node of the tree.
        Return frm.tvwLeft.Nodes(0)
    End Function

    <Fact>
    Public Sub OpenProjectFolder_ReadsTheFolderIntoTheTree_WithTagsAndImagesByKind()
        UI.Run(Sub()
                   Dim root As TreeNode = OpenProject()
                   Assert.Equal(folder, UI.Settings.PROJECT_LOC)
                   Assert.Equal(folder, root.Tag)
                   Assert.Equal(0, root.ImageIndex)
                   Assert.True(root.IsExpanded)
                   ' The folder sorts before the files, so "css" is the first child and uses its
                   ' own pair of images, 5 closed and 6 selected.
                   Dim css As TreeNode = root.Nodes(0)
                   Assert.Equal({"css", 5, 6}, New Object() {css.Text, css.ImageIndex, css.SelectedImageIndex})
                   Assert.Equal(Path.Combine(folder, "css", "site.css"), css.Nodes(0).Tag)
                   ' Image indexes follow the kind: 0 for the root, 1 PHP, 2 HTML, 3 text, 4 CSS,
                   ' 5 and 6 for folders.
                   Assert.Equal(4, css.Nodes(0).ImageIndex)
                   ' Keyed by name, so the file checks below do not depend on the order of the
                   ' nodes.
                   Dim images As New Dictionary(Of String, Integer)
                   For Each node As TreeNode In root.Nodes
                       images(node.Text) = node.ImageIndex
                   Next
                   Assert.Equal(1, images("index.php"))
                   Assert.Equal(2, images("page.html"))
                   Assert.Equal(3, images("notes.txt"))
                   Assert.Equal("Ready", UI.Main.tlstpMessages.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Reload_ShowsAFileAddedOnDisk()
        UI.Run(Sub()
                   OpenProject()
                   ' The file is created after the tree was read, so only Reload can make it
                   ' appear.
                   File.WriteAllText(Path.Combine(folder, "added.php"), "")
                   UI.Main.ReloadToolStripMenuItem.PerformClick()
                   Assert.Contains("added.php", UI.Main.tvwLeft.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewPHPFile_IsSavedIntoTheProjectAndTheTree_ACancelledSaveClosesTheTab()
        UI.Run(Sub()
                   OpenProject()
                   Dim frm As MainFrm = UI.Main()
                   Dim made As String = Path.Combine(folder, "made.php")
                   ' The save dialog for the new file is answered with a path inside the project,
                   ' which must create the file, tag the new tab with it and add it to the tree.
                   UI.Answer(Sub(d) UI.ChooseFile(d, made), Sub() frm.NewPHPFileToolstripMenuitem.PerformClick())
                   Assert.True(File.Exists(made))
                   Assert.Equal(made, frm.tabCRight.SelectedTab.Tag)
                   Assert.Contains("made.php", frm.tvwLeft.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

                   ' Counting before and after shows that cancelling the save leaves no new tab:
                   ' one is either never added or closed again.
                   Dim tabs As Integer = frm.tabCRight.TabCount
                   UI.Answer(Sub(d) UI.Click(d, "Cancel"), Sub() frm.NewCSSFileToostripMenuitem.PerformClick())
                   Assert.Equal(tabs, frm.tabCRight.TabCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnterOnAFileNode_OpensIt_OnAFolderNode_OpensNothing()
        UI.Run(Sub()
                   Dim root As TreeNode = OpenProject()
                   Dim frm As MainFrm = UI.Main()
                   ' Child 0 is the css folder, so Enter on it must open no tab.
                   frm.tvwLeft.SelectedNode = root.Nodes(0)
                   UI.Press(frm.tvwLeft, Keys.Enter)
                   Assert.Equal(0, frm.tabCRight.TabCount)
                   frm.tvwLeft.SelectedNode = root.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "index.php")
                   UI.Press(frm.tvwLeft, Keys.Enter)
                   Assert.Equal("index.php", frm.tabCRight.SelectedTab.Text)
                   ' The editor shows the file's text from disk.
                   Assert.Equal("<?php ?>", UI.Editor.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CloseProjectFolder_EmptiesTheTreeAndForgetsTheFolder()
        UI.Run(Sub()
                   OpenProject()
                   UI.Main.CloseProjectToolStripMenuItem.PerformClick()
                   Assert.Equal(0, UI.Main.tvwLeft.Nodes.Count)
                   Assert.Equal("", UI.Settings.PROJECT_LOC)
               End Sub)
    End Sub
End Class
