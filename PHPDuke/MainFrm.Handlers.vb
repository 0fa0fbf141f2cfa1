' Event handlers for the main editor window cover the document tabs, the Edit and File menus, the
' project tree, the toolbars and the embedded browser. The field scn holds the editor of the
' selected tab. It is set when the selection changes and cleared when the last tab goes. Its
' events update the tab image and the function hint, and the Edit items act on it. Many menu
' entries only forward to another handler, so several entries share one code path. A saved file
' can be run through the PHP executable, a local host address, the remote server address or
' directly as a file, and folders chosen by the user are written back to My.Settings at once.
Imports System.IO
Imports System.Windows.Forms

Partial Friend Class MainFrm
    Inherits System.Windows.Forms.Form

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click

        ' saved collects the names of modified tabs, and an empty first slot means none has been
        ' found yet. The array grows only after its first slot is filled. With two modified tabs,
        ' an unsaved one captioned Untitled1 and one saved at C:\a.php, the result is
        ' {"Untitled1", "C:\a.php"} in tab order.
        Dim saved(0) As String
        saved(0) = ""

        For Each tb As TabPage In tabCRight.TabPages

            Dim editor As sciHighlighter = tb.Controls(0)

            If editor.Modified Then
                If Not saved(0) = "" Then ReDim Preserve saved(saved.GetUpperBound(0) + 1)
                ' A tab with no Tag was never saved, so its caption stands for it; otherwise the
                ' Tag holds its file path.
                If tb.Tag Is Nothing Then
                    saved(saved.GetUpperBound(0)) = tb.Text
                Else
                    saved(saved.GetUpperBound(0)) = tb.Tag
                End If
            End If
        Next
        Dim sfwin As New MultiSaver
        ' When no tab holds changes, every tab is closed without showing the save dialog.
        If saved.Length = 1 And saved(0) = "" Then
            tabCRight.TabPages.Clear()
            Exit Sub
        End If

        For i As Integer = 0 To saved.GetUpperBound(0)
            sfwin.lstSavefiles.Items.Add(saved(i))
        Next

        Dim Ans As DialogResult = sfwin.ShowDialog
        sfwin.Dispose()
        If Ans = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' Only Yes saves. Any other result except Cancel skips saving and still closes every tab.
        If Ans = Windows.Forms.DialogResult.Yes Then

            ' Each name chosen in the dialog is matched against the tabs, first by file path and
            ' then by caption. A tab matched by path is saved in place. A tab matched by caption
            ' has never been saved and gets a save-as dialog.
            For ii As Integer = 0 To sfwin.Savefiles.GetUpperBound(0)
                For i As Integer = 0 To tabCRight.TabPages.Count - 1

                    If tabCRight.TabPages(i).Tag = sfwin.Savefiles(ii) Then
                        tabCRight.SelectedTab = tabCRight.TabPages(i)
                        SaveFile(False)
                        Exit For

                    ElseIf tabCRight.TabPages(i).Text = sfwin.Savefiles(ii) Then
                        tabCRight.SelectedTab = tabCRight.TabPages(i)

                        Dim sd As DialogResult = SaveFile(True)

                        ' OK moves on to the next chosen name. Cancel abandons the whole Close
                        ' all, so no tab is closed. Any other result keeps looking through the
                        ' remaining tabs.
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
        ' The handler is called directly so the no-tab state is applied here, whatever events
        ' Clear raised. It returns early if any tab remains.
        tabCRight_ControlRemoved(tabCRight, New ControlEventArgs(Nothing))

    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        If tabCRight.SelectedTab Is Nothing Then Exit Sub

        ' The first control of each tab page is taken to be its editor, as it is throughout this
        ' class.
        CType(tabCRight.SelectedTab.Controls(0), sciHighlighter).Printing.PrintPreview()
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        If tabCRight.SelectedTab Is Nothing Then Exit Sub

        Dim ps As New PageSetupDialog()
        ' printsettings is shared by the form and only replaced when the dialog ends with OK.
        ps.PageSettings = printsettings

        If ps.ShowDialog() = Windows.Forms.DialogResult.OK Then
            printsettings = ps.PageSettings
        End If
    End Sub

    Private Sub butHor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tabCRight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabCRight.SelectedIndexChanged
        ' With no tabs, SelectedTab would be Nothing, so the title and scn are left alone; the
        ' ControlRemoved handler resets them instead.
        If tabCRight.TabCount = 0 Then Exit Sub
        Me.Text = "PHPDuke - " & Me.tabCRight.SelectedTab.Text
        ' scn is declared with events handled below, so assigning it moves the ModifiedChanged and
        ' usage handlers onto the newly selected editor. Edit commands then act on this editor
        ' too.
        scn = CType(tabCRight.SelectedTab.Controls(0), sciHighlighter)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub FtpLister1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles FtpLister1.Load

    End Sub

    Private Sub FTPAccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTPAccountsToolStripMenuItem.Click
        FTPAccounts.Show(Me)
    End Sub

    Private Sub PHPHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PHPHelpToolStripMenuItem.Click
        ' The setting is trimmed before the file is opened, but the existence test uses it as
        ' stored.
        If File.Exists(My.Settings.PHPHELP_PATH) Then comFun.OpenWithItsProgram(My.Settings.PHPHELP_PATH.Trim)
    End Sub

    Private Sub HTMLHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLHelpToolStripMenuItem.Click
        If File.Exists(My.Settings.HTMLHELP_PATH) Then comFun.OpenWithItsProgram(My.Settings.HTMLHELP_PATH)
    End Sub

    Private Sub Dockabletoolbar1_Maximized() Handles Dockabletoolbar1.Maximized

        ' Each splitter is shown only while its toolbar is maximized and hidden again when it is
        ' minimized.
        Splitter1.Show()
    End Sub

    Private Sub Dockabletoolbar1_Minimized() Handles Dockabletoolbar1.Minimized
        Splitter1.Hide()
    End Sub

    Private Sub Dockabletoolbar2_Maximized() Handles Dockabletoolbar2.Maximized
        Splitter2.Show()
    End Sub

    Private Sub Dockabletoolbar2_Minimized() Handles Dockabletoolbar2.Minimized
        Splitter2.Hide()
    End Sub

    Private Sub EditToolStripMenuItem_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.DropDownOpening

        ' Item states are worked out each time the menu opens. With no tab open, every editing
        ' item is off.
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

        Dim editor As sciHighlighter = CType(tabCRight.SelectedTab.Controls(0), sciHighlighter)
        ' Cut and Copy need a selection. Select all, Find and Replace only need an open editor.
        If editor.Selection.Length = 0 Then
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

        ' Paste follows the clipboard text at the moment the menu opens, so it is off when the
        ' clipboard holds no text.
        If String.IsNullOrEmpty(Clipboard.GetText) Then
            PasteToolStripMenuItem.Enabled = False
        Else
            PasteToolStripMenuItem.Enabled = True
        End If


        ' Undo and Redo mirror the editor's own history.
        If editor.UndoRedo.CanRedo Then
            RedoToolStripMenuItem.Enabled = True
        Else
            RedoToolStripMenuItem.Enabled = False
        End If
        If editor.UndoRedo.CanUndo Then
            UndoToolStripMenuItem.Enabled = True
        Else
            UndoToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub butRunExternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRunExternal.Click

        Try
            S(Messages.Starting_browser)
            Try
                ' Only saved files can run, because the address is built from the file name kept
                ' in the tab's Tag.
                If tabCRight.SelectedTab Is Nothing Then Exit Sub

                Dim filetorun As String = tabCRight.SelectedTab.Tag

                If String.IsNullOrEmpty(filetorun) Then
                    MsgBox("This file is not saved. Save it to the server path", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                S(Messages.Starting_browser)
                ' The directory is dropped and only the file name is appended to REMOTE_SERVER. A
                ' tab saved as C:\site\index.php opens the REMOTE_SERVER value followed by
                ' /index.php, so the file must sit at the server's root.
                filetorun = Path.GetFileName(filetorun)

                ' Checking the browser button switches the visible panel through its
                ' CheckedChanged handler.
                tlstpBrowser.Checked = True

                pnlBrowser.Refresh()

                S(Messages.Starting_browser)

                weboutput.Navigate(My.Settings.REMOTE_SERVER & "/" & filetorun)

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
    ''' Panels switch, and the other button is unchecked, only when this button becomes checked.
    ''' </summary>
    Private Sub tlstpDocuments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstpDocuments.CheckedChanged
        If tlstpDocuments.Checked Then
            pnlDocuments.Visible = True
            pnlBrowser.Visible = False
            ' Unchecking the other button raises its CheckedChanged, which does nothing because it
            ' only acts when checked, so the pair never loops.
            tlstpBrowser.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the Documents handler, so the two buttons behave as a pair where only one is
    ''' checked.
    ''' </summary>
    Private Sub tlstpBrowser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstpBrowser.CheckedChanged
        If tlstpBrowser.Checked Then
            pnlDocuments.Visible = False
            pnlBrowser.Visible = True
            tlstpDocuments.Checked = False
        End If
    End Sub

    Private Sub tabText_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabText.SelectedIndexChanged

        ' The Web item is only usable while the first page of tabText is selected.
        If tabText.SelectedIndex = 0 Then
            tlstpWeb.Enabled = True

        Else
            tlstpWeb.Enabled = False

        End If
    End Sub

    Private Sub weboutput_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles weboutput.Navigated

        ' After every navigation the Back and Forward buttons follow the browser history, and
        ' Refresh needs a current address.
        If weboutput.CanGoBack Then butBrowserback.Enabled = True Else butBrowserback.Enabled = False
        If weboutput.CanGoForward Then butBrowserfore.Enabled = True Else butBrowserfore.Enabled = False
        If weboutput.Url Is Nothing Then
            butBrowserRefresh.Enabled = False
        Else
            butBrowserRefresh.Enabled = True
        End If

        txtURL.Text = weboutput.Url.Host & weboutput.Url.PathAndQuery
    End Sub

    Private Sub butBrowserback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowserback.Click
        weboutput.GoBack()
    End Sub

    Private Sub butBrowserfore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowserfore.Click
        weboutput.GoForward()
    End Sub

    Private Sub butBrowserRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowserRefresh.Click
        weboutput.Refresh(WebBrowserRefreshOption.Completely)
    End Sub

    Private Sub butBrowserStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowserStop.Click
        weboutput.Stop()
    End Sub

    Private Sub weboutput_StatusTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weboutput.StatusTextChanged
        ' The browser's status text is shown in the status strip as it changes.
        tlstpMessages.Text = weboutput.StatusText
    End Sub

    Private Sub txtURL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtURL.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter sends the typed text to the browser as an address.
            weboutput.Navigate(txtURL.Text)
        End If
    End Sub

    Private Sub tlstpBrowser_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tlstpBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstpBrowser.Click
        ' The navigation buttons are otherwise updated only on Navigated, so they are brought up
        ' to date here before the panel is shown.
        If weboutput.CanGoBack Then butBrowserback.Enabled = True Else butBrowserback.Enabled = False
        If weboutput.CanGoForward Then butBrowserfore.Enabled = True Else butBrowserfore.Enabled = False
        If weboutput.Url Is Nothing Then
            butBrowserRefresh.Enabled = False
        Else
            butBrowserRefresh.Enabled = True
        End If

        tlstpBrowser.Checked = True
    End Sub

    Private Sub tlstpDocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstpDocuments.Click
        tlstpDocuments.Checked = True
    End Sub

    Private Sub PHPToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PHPToolStripMenuItem1.Click
        ' Several menu entries lead to the same new-tab handlers, so a new kind of file needs only
        ' one NewTab call.
        PHPToolStripMenuItem2_Click(Nothing, Nothing)
    End Sub

    Private Sub HTMLToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLToolStripMenuItem1.Click
        HTMLToolStripMenuItem2_Click(Nothing, Nothing)
    End Sub

    Private Sub UploadThisFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UploadThisFileToolStripMenuItem.Click

        If tabCRight.SelectedTab Is Nothing Then Exit Sub

        ' Only a tab whose Tag names an existing file can be uploaded.
        If Not File.Exists(tabCRight.SelectedTab.Tag) Then Exit Sub

        ' The directory must equal the FTP lister's local working directory as a plain string
        ' comparison, so a different letter case or a trailing separator counts as a different
        ' folder.
        If Not Path.GetDirectoryName(tabCRight.SelectedTab.Tag) = FtpLister1.LOCAL_PRES_WORK_DIR Then
            MsgBox("Change the local file directory to set to this file location to do such proceses", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only the tab's caption is passed to UploadFile, not the full path; the directory check
        ' above is what ties the upload to this file.
        FtpLister1.UploadFile(tabCRight.SelectedTab.Text)

    End Sub

    Private Sub ctxTree_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctxTree.Opening
        ' Without a loaded project tree, only Open project folder stays enabled.
        If tvwLeft.Nodes.Count > 0 Then
            NewPHPFileToolstripMenuitem.Enabled = True
            NewHTMLFileToostripMenuitem.Enabled = True
            NewCSSFileToostripMenuitem.Enabled = True
            ReloadToolStripMenuItem.Enabled = True
            OpenProjectFolderToolStripMenuItem.Enabled = True

            If tvwLeft.SelectedNode Is Nothing Then
                OpenThisFileToostripMenuitem.Enabled = False
            Else
                ' Nodes drawn with image 5 or 6 cannot be opened as files.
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
            OpenProjectFolderToolStripMenuItem.Enabled = True
        End If

    End Sub

    Private Sub NewPHPFileToolstripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewPHPFileToolstripMenuitem.Click
        ' A new tab is created and saved straight away, because the tree only lists files that
        ' exist on disk.
        PHPToolStripMenuItem_Click(Nothing, Nothing)

        Dim ans As DialogResult = SaveFile(True)

        ' If the save is cancelled, the selected tab, which is the one just made, is closed so no
        ' unsaved tab is left behind.
        If ans = Windows.Forms.DialogResult.Cancel Then
            CloseToolStripMenuItem_Click(Nothing, Nothing)
            Exit Sub
        End If

        ' The project is read again so the new file appears in the tree.
        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

    End Sub

    Private Sub NewHTMLFileToostripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewHTMLFileToostripMenuitem.Click
        HTMLToolStripMenuItem_Click(Nothing, Nothing)

        Dim ans As DialogResult = SaveFile(True)

        If ans = Windows.Forms.DialogResult.Cancel Then
            CloseToolStripMenuItem_Click(Nothing, Nothing)
            Exit Sub
        End If

        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

    End Sub

    Private Sub NewCSSFileToostripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCSSFileToostripMenuitem.Click

        CSSToolStripMenuItem_Click(Nothing, Nothing)

        Dim ans As DialogResult = SaveFile(True)

        If ans = Windows.Forms.DialogResult.Cancel Then
            CloseToolStripMenuItem_Click(Nothing, Nothing)
            Exit Sub
        End If

        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

    End Sub

    Private Sub RunFromRemoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunFromRemoteToolStripMenuItem.Click
        butRunExternal_Click(Nothing, Nothing)
    End Sub

    Private Sub OpenThisFileToostripMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenThisFileToostripMenuitem.Click

        ' The node's Tag holds the file path. The context menu disables this item when no node is
        ' selected.
        Dim filetoopen As String = tvwLeft.SelectedNode.Tag
        OpenThisFile(filetoopen)
    End Sub

    ''' <summary>
    ''' Two menu entries open the same preferences dialog, shown modally over this form.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click, PHPSettingsToolstripMenuitem1.Click
        Dim prefs As New Preferences

        prefs.ShowDialog(Me)
    End Sub

    Private Sub OpenProjectFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProjectFolderToolStripMenuItem.Click
        OpenProjectToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadToolStripMenuItem.Click
        S(Messages.Opening_project)
        ' Expanding Nodes(0) expects ReadProject to leave at least one root node.
        ReadProject(My.Settings.PROJECT_LOC, True, Nothing)

        tvwLeft.Nodes(0).Expand()
        S(Messages.Ready)
    End Sub

    Private Sub PHPToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PHPToolStripMenuItem2.Click
        ' The string passed to NewTab selects the kind of document the new tab holds.
        NewTab("php")
    End Sub

    Private Sub HTMLToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLToolStripMenuItem2.Click
        NewTab("html")
    End Sub

    ''' <summary>
    ''' The Other entry also creates a CSS tab.
    ''' </summary>
    Private Sub CSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSSToolStripMenuItem.Click, OtherToolStripMenuItem.Click
        NewTab("css")
    End Sub

    Private Sub PHPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PHPToolStripMenuItem.Click
        PHPToolStripMenuItem2_Click(Nothing, Nothing)
    End Sub

    Private Sub HTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLToolStripMenuItem.Click
        HTMLToolStripMenuItem2_Click(Nothing, Nothing)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, butOpen.Click
        Dim ofd As New OpenFileDialog
        ofd.InitialDirectory = My.Settings.OPENFILE_LOC
        ' With DEFAULT_FILTER set to *.php, the filter reads "Default (*.php)|*.php|All files
        ' (*.*)|*.*", so the default pattern is both the label and the match.
        ofd.Filter = "Default (" & My.Settings.DEFAULT_FILTER & ")|" & My.Settings.DEFAULT_FILTER & "|All files (*.*)|*.*"
        If ofd.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The folder is remembered, so the next Open starts there.
        My.Settings.OPENFILE_LOC = Path.GetDirectoryName(ofd.FileName)
        My.Settings.Save()
        OpenThisFile(ofd.FileName)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, butSave.Click
        Try
            ' False saves to the tab's known path. True, used elsewhere, asks for a file name.
            ' Errors are reported through comFun.DE rather than passed on.
            SaveFile(False)
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub

    Private Sub SaveasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveasToolStripMenuItem.Click
        Try
            SaveFile(True)
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        If tabCRight.SelectedTab Is Nothing Then Exit Sub
        ' CloseTabs takes an array, so the single tab is wrapped in one.
        CloseTabs(New TabPage() {tabCRight.SelectedTab})
    End Sub

    Private Sub CloseAllButThisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllButThisToolStripMenuItem.Click
        ' The other tabs are gathered first so CloseTabs gets a fixed set rather than the live tab
        ' collection it may change.
        Dim others As New List(Of TabPage)
        For Each page As TabPage In tabCRight.TabPages
            If page IsNot tabCRight.SelectedTab Then others.Add(page)
        Next
        CloseTabs(others.ToArray)
    End Sub

    ''' <summary>
    ''' When the last tab is gone, the items that need one are disabled and the title is reset.
    ''' </summary>
    Private Sub tabCRight_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles tabCRight.ControlRemoved
        ' This runs for each page removed but only acts once no tab remains. Close all also calls
        ' it directly.
        If tabCRight.TabCount > 0 Then Exit Sub
        SetTabItems(False)
        Me.Text = "PHPDuke"
        scn = Nothing
    End Sub

    ''' <summary>
    ''' The tab's image shows whether its editor holds changes that are not saved.
    ''' </summary>
    Private Sub scn_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles scn.ModifiedChanged
        Dim page As TabPage = TryCast(scn.Parent, TabPage)
        ' Image 1 marks unsaved changes and image 0 a clean editor. TryCast leaves the image
        ' untouched when the editor does not sit directly on a tab page.
        If page IsNot Nothing Then page.ImageIndex = If(scn.Modified, 1, 0)
    End Sub

    ''' <summary>
    ''' txtMethods shows how the built-in function at the caret is called and what it does.
    ''' </summary>
    Private Sub scn_ShowUsage(ByVal sender As Object, ByVal e As System.EventArgs) Handles scn.TextChanged, scn.KeyUp, scn.MouseUp
        ' The word at the caret is lowercased before the lookup, so keys in FuncDetails must be
        ' lowercase. When no function matches, the previous hint stays shown.
        Dim word As String = scn.WordAtCaret(True).ToLower
        If word <> "" AndAlso comFun.FuncDetails.Contains(word) Then
            Dim func As Completeitem = comFun.FuncDetails(word)
            txtMethods.Text = func.Usage & vbCrLf & func.Description
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' The Edit items act on scn, the editor of the last selected tab. The Edit dropdown
        ' disables them when no tab is open.
        scn.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        scn.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        scn.Paste()
    End Sub

    Private Sub SelectallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectallToolStripMenuItem.Click
        scn.SelectAll()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        scn.UndoRedo.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        scn.UndoRedo.Redo()
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click, butFind.Click
        ' The toolbar Find button shares this handler, so it also acts on scn.
        scn.FindReplace.ShowFind()
    End Sub

    Private Sub ReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceToolStripMenuItem.Click
        scn.FindReplace.ShowReplace()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        If tabCRight.SelectedTab Is Nothing Then Exit Sub
        Try
            ' Printing errors are reported instead of thrown.
            CType(tabCRight.SelectedTab.Controls(0), sciHighlighter).Printing.Print()
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub

    Private Sub OpenProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProjectToolStripMenuItem.Click
        Dim fbd As New FolderBrowserDialog
        fbd.SelectedPath = My.Settings.PROJECT_LOC
        If fbd.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        S(Messages.Opening_project)
        ' The chosen folder is saved before the project is read, so it is kept even if reading
        ' fails.
        My.Settings.PROJECT_LOC = fbd.SelectedPath
        My.Settings.Save()
        Try
            ReadProject(My.Settings.PROJECT_LOC, True, Nothing)
            tvwLeft.Nodes(0).Expand()
        Catch ex As Exception
            comFun.DE(ex)
        End Try
        S(Messages.Ready)
    End Sub

    Private Sub CloseProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseProjectToolStripMenuItem.Click
        tvwLeft.Nodes.Clear()
        ' Clearing the setting and the tree leaves no project open. The tree context menu then
        ' only offers Open project folder.
        My.Settings.PROJECT_LOC = ""
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Enter on a file's node opens the file, as Open this file does.
    ''' </summary>
    Private Sub tvwLeft_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tvwLeft.KeyDown
        ' File.Exists limits Enter to nodes whose Tag names a real file, so other nodes do
        ' nothing.
        If e.KeyCode = Keys.Enter AndAlso tvwLeft.SelectedNode IsNot Nothing AndAlso File.Exists(tvwLeft.SelectedNode.Tag) Then
            OpenThisFileToostripMenuitem_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The saved file of the selected tab; for a tab that was never saved the user is told so,
    ''' and Nothing is returned.
    ''' </summary>
    Private Function SavedFile() As String
        If tabCRight.SelectedTab Is Nothing Then Return Nothing
        Dim filename As String = tabCRight.SelectedTab.Tag
        ' Callers test the result with IsNullOrEmpty, which covers both no selected tab and an
        ' unsaved tab. Only the unsaved tab gets the message.
        If String.IsNullOrEmpty(filename) Then MsgBox("This file is not saved. Save it to the server path", MsgBoxStyle.Exclamation)
        Return filename
    End Function

    ''' <summary>
    ''' Brings the browser panel forward and opens an address in it.
    ''' </summary>
    Private Sub ShowInBrowser(ByVal address As String)
        S(Messages.Starting_browser)
        ' Checking the browser button brings its panel forward, and Refresh paints it before
        ' navigation starts.
        tlstpBrowser.Checked = True
        pnlBrowser.Refresh()
        weboutput.Navigate(address)
        S(Messages.Ready)
    End Sub

    ''' <summary>
    ''' Runs the saved file with the PHP executable of the settings, and shows what it prints in
    ''' the browser panel and as text in Parsed text.
    ''' </summary>
    Private Sub RunAsIsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunAsIsToolStripMenuItem.Click, butRun.Click
        Dim filetorun As String = SavedFile()
        If String.IsNullOrEmpty(filetorun) Then Exit Sub
        If Not File.Exists(My.Settings.PHPEXE_PATH) Then
            MsgBox("Set the path of the PHP executable in the preferences", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            S(Messages.Running_PHP)
            ' The file path is wrapped in quotes so paths with spaces reach PHP as one argument.
            Dim psi As New ProcessStartInfo(My.Settings.PHPEXE_PATH, """" & filetorun & """")
            psi.UseShellExecute = False
            psi.RedirectStandardOutput = True
            psi.CreateNoWindow = True
            ' The script runs from its own folder, so relative paths inside it resolve against the
            ' file's location.
            psi.WorkingDirectory = Path.GetDirectoryName(filetorun)
            Dim output As String
            Using php As Process = Process.Start(psi)
                ' Standard output is read to the end before WaitForExit, so the process is never
                ' left blocked on a full pipe. Only standard output is captured.
                output = php.StandardOutput.ReadToEnd()
                php.WaitForExit()
            End Using
            ' CRLF is listed before LF so a Windows line break splits once and leaves no stray
            ' carriage return. The output "a" CRLF "b" LF "c" gives three lines.
            txtWeb.Lines = output.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            tlstpBrowser.Checked = True
            ' The same output is rendered as a page in the browser and shown as text in txtWeb.
            weboutput.DocumentText = output
            S(Messages.Ready)
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub

    Private Sub RunFromHttpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunFromHttpToolStripMenuItem.Click, butRunServer.Click
        Dim filetorun As String = SavedFile()
        If String.IsNullOrEmpty(filetorun) Then Exit Sub
        ' As with the remote run, only the file name is appended, here to LOCAL_HOST, so the file
        ' must sit at that server's root.
        ShowInBrowser(My.Settings.LOCAL_HOST & "/" & Path.GetFileName(filetorun))
    End Sub

    Private Sub butRunbrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRunbrowser.Click
        Dim filetorun As String = SavedFile()
        If String.IsNullOrEmpty(filetorun) Then Exit Sub
        ' The local file path is given to the browser as it is, so the page is opened from disk
        ' without a server.
        ShowInBrowser(filetorun)
    End Sub

End Class
