Imports System.IO
Imports System.Windows.Forms

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Holds the names of modified tabs. An empty first slot means nothing was collected yet,
        ' so the array grows only once that slot is filled.
        Dim saved(0) As String
        saved(0) = ""

        For Each tb As TabPage In tabCRight.TabPages

            ' Every tab page is expected to hold its editor as its first control. Print preview
            ' and the Edit menu rely on the same rule.
            Dim closing As sciHighlighter = tb.Controls(0)

            If closing.Modified Then
                ' The first modified tab reuses slot 0, and each later one adds a slot. For
                ' example, three modified tabs give an upper bound of 2.
                If Not saved(0) = "" Then ReDim Preserve saved(saved.GetUpperBound(0) + 1)
                ' A tab that was never saved has no Tag, so its caption is listed. A saved tab
                ' lists its full path.
                If tb.Tag Is Nothing Then
                    saved(saved.GetUpperBound(0)) = tb.Text
                Else
                    saved(saved.GetUpperBound(0)) = tb.Tag
                End If
            End If
        Next
        Dim sfwin As New MultiSaver
        ' When no tab was modified, the sentinel is still the only entry, and every tab closes
        ' without a prompt.
        If saved.Length = 1 And saved(0) = "" Then
            tabCRight.TabPages.Clear()
            Exit Sub
        End If

        For i As Integer = 0 To saved.GetUpperBound(0)
            sfwin.lstSavefiles.Items.Add(saved(i))
        Next

        ' Cancel leaves every tab open. Yes saves the chosen files first. Any other answer falls
        ' through and closes all tabs, discarding changes.
        Dim Ans As DialogResult = sfwin.ShowDialog
        If Ans = Windows.Forms.DialogResult.Cancel Then Exit Sub

        If Ans = Windows.Forms.DialogResult.Yes Then

            For ii As Integer = 0 To sfwin.Savefiles.GetUpperBound(0)
                For i As Integer = 0 To tabCRight.TabPages.Count - 1

                    ' A path match saves in place with no dialog. The match is tried before the
                    ' caption match, so a saved file is never sent to Save As.
                    If tabCRight.TabPages(i).Tag = sfwin.Savefiles(ii) Then
                        tabCRight.SelectedTab = tabCRight.TabPages(i)
                        SaveFile(False)
                        Exit For

                    ElseIf tabCRight.TabPages(i).Text = sfwin.Savefiles(ii) Then
                        tabCRight.SelectedTab = tabCRight.TabPages(i)

                        ' OK moves on to the next chosen file. Cancel stops the whole close-all
                        ' with all tabs still open. Any other result keeps scanning the remaining
                        ' tabs.
                        Dim sd As DialogResult = SaveFile(True)

                        If sd = Windows.Forms.DialogResult.OK Then
                            Exit For
                        ElseIf sd = Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                Next
            Next
        End If

        tabCRight.TabPages.Clear()
        ' The handler is called once after Clear with no control in the event args, so it must not
        ' read e.Control.
        tabCRight_ControlRemoved(tabCRight, New ControlEventArgs(Nothing))

    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tabCRight.SelectedTab Is Nothing Then Exit Sub

        CType(tabCRight.SelectedTab.Controls(0), sciHighlighter).Printing.PrintPreview()
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tabCRight.SelectedTab Is Nothing Then Exit Sub

        Dim ps As New PageSetupDialog()
        ' The shared print settings are replaced only when the dialog returns OK.
        ps.PageSettings = printsettings

        If ps.ShowDialog() = Windows.Forms.DialogResult.OK Then
            printsettings = ps.PageSettings
        End If
    End Sub

    Private Sub butHor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tabCRight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SelectedTab is Nothing once the last tab is gone.
        If tabCRight.TabCount = 0 Then Exit Sub
        Me.Text = "PHPDuke - " & Me.tabCRight.SelectedTab.Text
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutBox1.ShowDialog()
    End Sub

    Private Sub FtpLister1_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FTPAccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FTPAccounts.Show(Me)
    End Sub

    Private Sub PHPHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The help file opens with its associated program, and nothing happens if it is missing.
        If File.Exists(My.Settings.PHPHELP_PATH) Then Process.Start(My.Settings.PHPHELP_PATH.Trim)
    End Sub

    Private Sub HTMLHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If File.Exists(My.Settings.HTMLHELP_PATH) Then Process.Start(My.Settings.HTMLHELP_PATH)
    End Sub

    Private Sub Dockabletoolbar1_Maximized()

        ' The splitter is shown only while the toolbar is maximized.
        Splitter1.Show()
    End Sub

    Private Sub Dockabletoolbar1_Minimized()
        Splitter1.Hide()
    End Sub

    Private Sub Dockabletoolbar2_Maximized()
        Splitter2.Show()
    End Sub

    Private Sub Dockabletoolbar2_Minimized()
        Splitter2.Hide()
    End Sub

    Private Sub EditToolStripMenuItem_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' With no tabs there is no editor to act on, so every edit command is disabled.
        If tabCRight.TabPages.Count = 0 Then
            CutToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            SelectallToolStripMenuItem.Enabled = False
            FindToolStripMenuItem.Enabled = False
            ReplaceToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            Exit Sub
        End If

        Dim Mse As sciHighlighter = CType(tabCRight.SelectedTab.Controls(0), sciHighlighter)
        If Mse.Selection.Length = 0 Then
            CutToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            SelectallToolStripMenuItem.Enabled = True
            FindToolStripMenuItem.Enabled = True
            ReplaceToolStripMenuItem.Enabled = True
        Else
            CutToolStripMenuItem.Enabled = True
            CopyToolStripMenuItem.Enabled = True
            SelectallToolStripMenuItem.Enabled = True
            FindToolStripMenuItem.Enabled = True
            ReplaceToolStripMenuItem.Enabled = True
        End If

        ' Paste is enabled only when the clipboard holds non-empty text.
        If String.IsNullOrEmpty(Clipboard.GetText) Then
            PasteToolStripMenuItem.Enabled = False
        Else
            PasteToolStripMenuItem.Enabled = True
        End If


        If Mse.UndoRedo.CanRedo Then
            RedoToolStripMenuItem.Enabled = True
        Else
            RedoToolStripMenuItem.Enabled = False
        End If
        If Mse.UndoRedo.CanUndo Then
            UndoToolStripMenuItem.Enabled = True
        Else
            UndoToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub butRunExternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            S(Messages.Starting_browser)
            Try
                If tabCRight.SelectedTab Is Nothing Then Exit Sub

                Dim filetosave As String = tabCRight.SelectedTab.Tag

                ' An empty Tag means the file has never been saved, so there is no file name to
                ' request from the server.
                If String.IsNullOrEmpty(filetosave) Then
                    MsgBox("This file is not saved. Save it to the server path", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                S(Messages.Starting_browser)
                ' Only the file name is kept, so subfolders are dropped. A local path ending in
                ' css\a.php opens REMOTE_SERVER followed by "/a.php".
                filetosave = Path.GetFileName(filetosave)

                ' Checking the browser button raises its CheckedChanged handler, which swaps the
                ' browser panel in.
                tlstpBrowser.Checked = True

                pnlBrowser.Refresh()

                S(Messages.Starting_browser)

                weboutput.Navigate(My.Settings.REMOTE_SERVER & "/" & filetosave)

                S(Messages.Ready)
                Exit Sub

            Catch ex As Exception
                DE(ex) : Exit Sub
            End Try

        Catch ex As Exception
            DE(ex) : Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Panels switch only when this button becomes checked. The other button is unchecked every
    ''' time, which raises its own CheckedChanged if it was checked.
    ''' </summary>
    Private Sub tlstpDocuments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tlstpDocuments.Checked Then
            pnlDocuments.Visible = True
            pnlBrowser.Visible = False
        End If
        tlstpBrowser.Checked = False
    End Sub

    ''' <summary>
    ''' This mirrors the Documents handler. Panels change only on becoming checked.
    ''' </summary>
    Private Sub tlstpBrowser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tlstpBrowser.Checked Then
            pnlDocuments.Visible = False
            pnlBrowser.Visible = True
        End If
        tlstpDocuments.Checked = False
    End Sub

    Private Sub tabText_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If tabText.SelectedIndex = 0 Then
            tlstpWeb.Enabled = True

        Else
            tlstpWeb.Enabled = False

        End If
    End Sub

    Private Sub weboutput_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs)

        ' Back and forward availability changes only after a navigation, so it is refreshed here.
        If weboutput.CanGoBack Then butBrowserback.Enabled = True Else butBrowserback.Enabled = False
        If weboutput.CanGoForward Then butBrowserfore.Enabled = True Else butBrowserfore.Enabled = False
        If weboutput.Url Is Nothing Then
            butBrowserRefresh.Enabled = False
        Else
            butBrowserRefresh.Enabled = True
        End If

        ' Url.Host drops the scheme and port, so the box shows only host, path and query.
        txtURL.Text = weboutput.Url.Host & weboutput.Url.PathAndQuery
    End Sub

    Private Sub butBrowserback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        weboutput.GoBack()
    End Sub

    Private Sub butBrowserfore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        weboutput.GoForward()
    End Sub

    Private Sub butBrowserRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        weboutput.Refresh(WebBrowserRefreshOption.Completely)
    End Sub

    Private Sub butBrowserStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        weboutput.Stop()
    End Sub

    Private Sub weboutput_StatusTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tlstpMessages.Text = weboutput.StatusText
    End Sub

    Private Sub txtURL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            weboutput.Navigate(txtURL.Text)
        End If
    End Sub

    Private Sub tlstpBrowser_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tlstpBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The same refresh as after navigation, so the buttons are current when the browser view
        ' is shown.
        If weboutput.CanGoBack Then butBrowserback.Enabled = True Else butBrowserback.Enabled = False
        If weboutput.CanGoForward Then butBrowserfore.Enabled = True Else butBrowserfore.Enabled = False
        If weboutput.Url Is Nothing Then
            butBrowserRefresh.Enabled = False
        Else
            butBrowserRefresh.Enabled = True
        End If

        tlstpBrowser.Checked = True
    End Sub

    Private Sub tlstpDocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tlstpDocuments.Checked = True
    End Sub

    Private Sub PHPToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PHPToolStripMenuItem2_Click(Nothing, Nothing)
    End Sub

    Private Sub HTMLToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HTMLToolStripMenuItem2_Click(Nothing, Nothing)
    End Sub

    Private Sub UploadThisFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If tabCRight.SelectedTab Is Nothing Then Exit Sub

        ' Tag must name an existing local file. Unsaved tabs stop here.
        If Not File.Exists(tabCRight.SelectedTab.Tag) Then Exit Sub

        ' This is a plain string comparison with the FTP lister's local directory. Any difference
        ' in case or separators rejects the file.
        If Not Path.GetDirectoryName(tabCRight.SelectedTab.Tag) = FtpLister1.LOCAL_PRES_WORK_DIR Then
            MsgBox("Change the local file directory to set to this file location to do such proceses", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only the tab caption is passed, so it must match the file name inside that working
        ' directory.
        FtpLister1.UploadFile(tabCRight.SelectedTab.Text)

    End Sub

    Private Sub ctxTree_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If tvwLeft.Nodes.Count > 0 Then
            NewPHPFileToolstripMenuitem.Enabled = True
            NewHTMLFileToostripMenuitem.Enabled = True
            NewCSSFileToostripMenuitem.Enabled = True
            ReloadToolStripMenuItem.Enabled = True
            OpenProjectFolderToolStripMenuItem.Enabled = True

            If tvwLeft.SelectedNode Is Nothing Then
                OpenThisFileToostripMenuitem.Enabled = False
            Else
                ' Open is offered only for a selected node whose ImageIndex is neither 5 nor 6.
                If tvwLeft.SelectedNode.ImageIndex = 5 Or tvwLeft.SelectedNode.ImageIndex = 6 Then
                    OpenThisFileToostripMenuitem.Enabled = False
                Else
                    OpenThisFileToostripMenuitem.Enabled = True
                End If
            End If
        Else
            NewPHPFileToolstripMenuitem.Enabled = False
            NewHTMLFileToostripMenuitem.Enabled = False
            NewCSSFileToostripMenuitem.Enabled = False
            OpenThisFileToostripMenuitem.Enabled = False
            ReloadToolStripMenuItem.Enabled = False
            ' With an empty tree, only Open Project Folder stays enabled, so a project can still
            ' be loaded.
            OpenProjectFolderToolStripMenuItem.Enabled = True
        End If

    End Sub

    Private Sub NewPHPFileToolstripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PHPToolStripMenuItem_Click(Nothing, Nothing)

        ' The new tab is saved at once so it exists on disk before the tree is reloaded.
        Dim ans As DialogResult = SaveFile(True)

        ' If the save is cancelled, the just-created tab, still the selected one, is closed, and
        ' the tree is left unchanged.
        If ans = Windows.Forms.DialogResult.Cancel Then
            CloseToolStripMenuItem_Click(Nothing, Nothing)
            Exit Sub
        End If

        ' The tree is reloaded so the new file shows up in it.
        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

    End Sub

    Private Sub NewHTMLFileToostripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HTMLToolStripMenuItem_Click(Nothing, Nothing)

        Dim ans As DialogResult = SaveFile(True)

        If ans = Windows.Forms.DialogResult.Cancel Then
            CloseToolStripMenuItem_Click(Nothing, Nothing)
            Exit Sub
        End If

        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

    End Sub

    Private Sub NewCSSFileToostripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CSSToolStripMenuItem_Click(Nothing, Nothing)

        Dim ans As DialogResult = SaveFile(True)

        If ans = Windows.Forms.DialogResult.Cancel Then
            CloseToolStripMenuItem_Click(Nothing, Nothing)
            Exit Sub
        End If

        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

    End Sub

    Private Sub RunFromRemoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        butRunExternal_Click(Nothing, Nothing)
    End Sub

    Private Sub OpenThisFileToostripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This menu item is enabled only when a node is selected, so SelectedNode is set here.
        Dim filetoopen As String = tvwLeft.SelectedNode.Tag
        OpenThisFile(filetoopen)
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim prefs As New Preferences

        prefs.ShowDialog(Me)
    End Sub

    Private Sub OpenProjectFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenProjectToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        S(Messages.Opening_project)
        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

        ' This assumes ReadProject leaves at least one root node.
        tvwLeft.Nodes(0).Expand()
    End Sub

End Class
