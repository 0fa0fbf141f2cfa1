Imports System.IO

''' <summary>
''' Running a file with PHP or in the browser panel, and the panel's switches.
''' </summary>
Public Class RunTests
    Implements IDisposable

    ''' <summary>
    ''' Clearing the tabs and switching back to the documents panel leaves each test starting from
    ''' the same state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Run(Sub()
                   UI.Main.tabCRight.TabPages.Clear()
                   UI.Main.tlstpDocuments.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' A saved PHP file open in a tab.
    ''' </summary>
    Private Function OpenSavedFile(ByVal code As String) As String
        ' A new folder per call keeps files from different tests apart even though every one is
        ' named run.php.
        Dim filename As String = Path.Combine(UI.NewFolder(), "run.php")
        File.WriteAllText(filename, code)
        UI.Main.OpenThisFile(filename)
        Return filename
    End Function

    <Fact>
    Public Sub RunAsIs_RunsTheSavedFileWithPHP_AndShowsItsOutput()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   UI.Settings.PHPEXE_PATH = "/usr/bin/php"
                   OpenSavedFile("<?php echo 6 * 7; ?>")
                   frm.RunAsIsToolStripMenuItem.PerformClick()
                   ' The PHP program prints 6 × 7, so the panel shows "42", and the browser panel
                   ' replaces the documents panel.
                   Assert.Equal("42", frm.txtWeb.Text)
                   Assert.True(frm.pnlBrowser.Visible)
                   Assert.False(frm.pnlDocuments.Visible)
                   Assert.Equal("Ready", frm.tlstpMessages.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Running_AnUnsavedTabOrWithoutPHP_TellsTheUser()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   ' Opens a new PHP tab that has never been saved.
                   frm.PHPToolStripMenuItem2.PerformClick()
                   ' Each of the four run commands must refuse the unsaved tab with the same
                   ' message and leave the browser panel hidden.
                   For Each item As ToolStripItem In {frm.butRun, frm.RunFromHttpToolStripMenuItem, frm.butRunbrowser, frm.butRunExternal}
                       Dim box As Form = UI.Answer(Sub(d) UI.Click(d, "OK"), Sub() item.PerformClick())
                       Assert.Equal("This file is not saved. Save it to the server path", UI.MessageOf(box))
                   Next
                   Assert.False(frm.pnlBrowser.Visible)

                   ' A PHP path that does not exist, with a saved file, is a separate refusal from
                   ' the unsaved one above.
                   UI.Settings.PHPEXE_PATH = "/no/such/php"
                   OpenSavedFile("<?php ?>")
                   Dim missing As Form = UI.Answer(Sub(d) UI.Click(d, "OK"), Sub() frm.butRun.PerformClick())
                   Assert.Contains("PHP executable", UI.MessageOf(missing))
               End Sub)
    End Sub

    <Fact>
    Public Sub RunFromLocalAndExternal_OpenTheBrowserPanel()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   UI.Settings.LOCAL_HOST = "http://127.0.0.1:8080"
                   UI.Settings.REMOTE_SERVER = "http://127.0.0.1:8081"
                   OpenSavedFile("<?php ?>")
                   ' Before each command the documents panel is shown again, so the browser
                   ' panel's visibility is caused by that command alone.
                   For Each item As ToolStripItem In {frm.RunFromHttpToolStripMenuItem, frm.butRunServer, frm.butRunbrowser, frm.RunFromRemoteToolStripMenuItem, frm.butRunExternal}
                       frm.tlstpDocuments.PerformClick()
                       item.PerformClick()
                       Assert.True(frm.pnlBrowser.Visible)
                       Assert.Equal("Ready", frm.tlstpMessages.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DocumentsAndBrowser_SwitchThePanelsBothWays_ParsedTextDisablesTheBrowserBar()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.tlstpBrowser.PerformClick()
                   Assert.True(frm.pnlBrowser.Visible)
                   Assert.False(frm.tlstpDocuments.Checked)
                   ' Tab 1 shows parsed text and disables the browser bar; tab 0 enables it again.
                   frm.tabText.SelectedIndex = 1
                   Assert.False(frm.tlstpWeb.Enabled)
                   frm.tabText.SelectedIndex = 0
                   Assert.True(frm.tlstpWeb.Enabled)
                   frm.txtURL.Text = "http://127.0.0.1:8080/"
                   UI.Press(frm.txtURL.Control, Keys.Enter)
                   For Each button As ToolStripButton In {frm.butBrowserback, frm.butBrowserfore, frm.butBrowserRefresh, frm.butBrowserStop}
                       ' ToolStripItem.PerformClick does nothing on a disabled item, so each
                       ' button is enabled first to make its handler run.
                       button.Enabled = True
                       button.PerformClick()
                   Next
                   frm.tlstpDocuments.PerformClick()
                   Assert.True(frm.pnlDocuments.Visible)
                   Assert.False(frm.pnlBrowser.Visible)
                   Assert.False(frm.tlstpBrowser.Checked)
               End Sub)
    End Sub
End Class
