Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary
Imports Finisar.SQLite
Imports System.ComponentModel
Imports System.Net.FtpWebRequest


Partial Friend Class MainFrm
    Inherits System.Windows.Forms.Form
 
#Region "Declarations"
#Region "Components"
    Friend WithEvents pnlSnippets As System.Windows.Forms.Panel
    Friend WithEvents lstSnippets As System.Windows.Forms.ListBox
    Friend WithEvents lblSnippets As System.Windows.Forms.Label
    Friend WithEvents ctxSnippets As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSnippetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSnippetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents tabCLeft As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents HtmlToolbar1 As HTMLToolbar
#End Region
#End Region

#Region "Subs and Functions"
    Friend Sub ResetStyles()
        Dim s As TabPage
        For Each s In tabCRight.TabPages
            ' Every tab's Controls(0) must be a sciHighlighter or this cast throws.
            DirectCast(s.Controls(0), sciHighlighter).Styles.Default.BackColor = My.Settings.Backcolor
            DirectCast(s.Controls(0), sciHighlighter).Styles.Default.Font = My.Settings.Font
            If My.Settings.Linenumbers Then
                ' A width of 30 shows the line number margin, and 0 hides it.
                DirectCast(s.Controls(0), sciHighlighter).Margins.Margin0.Width = 30
            Else
                DirectCast(s.Controls(0), sciHighlighter).Margins.Margin0.Width = 0
            End If
        Next
        Dockabletoolbar1.Visible = My.Settings.ShowProject
        Splitter1.Visible = My.Settings.ShowProject
        Splitter1.BringToFront()
        Dockabletoolbar2.Visible = My.Settings.ShowFTP
        Splitter2.Visible = My.Settings.ShowFTP
        Splitter2.BringToFront()
    End Sub

    ''' <summary>
    ''' Read saved templates for code snippets
    ''' </summary>
    Public Sub ReadTemplates()
        lstSnippets.Items.Clear()
        ' The shared command is used here before MainFrm_Load starts the worker, so the two reads do
        ' not overlap.
        comFun.ConnectionOpen()
        ' Only snippets marked LANGUAGE='ANY' are listed, sorted by name.
        comFun.SQCMD.CommandText = "SELECT NAME FROM TEMPLATES WHERE LANGUAGE='ANY' ORDER BY NAME"
        comFun.SQCMD.Connection = comFun.SQCN
        Dim dr As SQLiteDataReader = comFun.SQCMD.ExecuteReader()
        Do While dr.Read
            lstSnippets.Items.Add(dr.Item(0))
        Loop
        dr.Close()
        dr.Dispose()
        comFun.SQCN.Close()
    End Sub
    ''' <summary>
    ''' Loads some built-in functions and XMLschema stuff for autocomplete
    ''' </summary>
    Private Sub ReadBuiltInFuncs()
        Try
            Dim SQR As SQLiteDataReader
            ' Uses a new command object rather than reusing the one ReadTemplates configured.
            comFun.SQCMD = New SQLiteCommand()
            comFun.ConnectionOpen()
            comFun.SQCMD.CommandText = "SELECT NAME,SYNTAX,DESCRIPTION FROM INBUILTFUNCTIONS WHERE LANGUAGE IN ('PHP','HTML') ORDER BY NAME"
            comFun.SQCMD.Connection = comFun.SQCN
            SQR = comFun.SQCMD.ExecuteReader
            Do While SQR.Read
                Dim Temp As New Completeitem
                Temp.Funcname = SQR.Item(0).ToString.Trim
                If Temp.Funcname.StartsWith("<") Then
                    ' Names starting with "<" have every "LBR" removed before being stored.
                    Temp.Funcname = Temp.Funcname.Replace("LBR", "")
                End If
                Temp.Usage = SQR.Item(1).ToString.Trim
                Temp.Description = SQR.Item(2).ToString.Trim
                ' Both lists are keyed by the lowercased name. A repeated name that either Add
                ' rejects stops the loop.
                comFun.FuncDetails.Add(Temp, Temp.Funcname.ToLower)
                comFun.FuncList.Add(Temp.Funcname.ToLower, Temp.Funcname)
            Loop
            comFun.SQCN.Close()
            SQR.Close()
            SQR.Dispose()
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks for unsaved files before closing the form
    ''' </summary>
    Private Sub MainFrm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Asks about every modified tab before closing; a Cancel in the dialog keeps the form
        ' open.
        Try
            If tabCRight.TabPages.Count > 0 Then
                ' Starts with one empty slot. The first modified tab fills slot 0 and later ones
                ' grow the array, so {""} afterwards means nothing was modified.
                Dim tmpsaves As String() = {""}
                Dim tmpsaver As MultiSaver
                For Each s As TabPage In tabCRight.TabPages
                    ' Each editor tab is expected to hold its sciHighlighter as Controls(0).
                    If DirectCast(s.Controls(0), sciHighlighter).Modified Then
                        If tmpsaves(0) <> "" Then
                            ReDim Preserve tmpsaves(tmpsaves.GetUpperBound(0) + 1)
                        End If
                        ' A tab with no Tag is listed by its tab text. Otherwise the Tag's path is
                        ' listed.
                        If s.Tag Is Nothing Then
                            tmpsaves(tmpsaves.GetUpperBound(0)) = s.Text
                        Else
                            tmpsaves(tmpsaves.GetUpperBound(0)) = CStr(s.Tag)
                        End If
                    End If
                Next
                tmpsaver = New MultiSaver
                ' With no modified tabs, the tabs are cleared without showing the dialog, and of
                ' the shutdown steps below only the FTP log is written.
                If tmpsaves.Length = 1 And tmpsaves(0) = "" Then
                    tabCRight.TabPages.Clear()
                    FtpLister1.WriteFTPLog()
                    Exit Sub
                End If
                For counterr As Integer = 0 To tmpsaves.GetUpperBound(0)
                    tmpsaver.lstSavefiles.Items.Add(tmpsaves(counterr))
                Next
                Dim dr As DialogResult = tmpsaver.ShowDialog()
                If dr = DialogResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                ElseIf dr = DialogResult.Yes Then
                    For counterr As Integer = 0 To tmpsaver.Savefiles.GetUpperBound(0)
                        For counterp As Integer = 0 To tabCRight.TabPages.Count - 1
                            ' Tabs are matched first by Tag (path) and then by tab text, the same
                            ' way they were listed above.
                            If tabCRight.TabPages(counterp).Tag = tmpsaver.Savefiles(counterr) Then
                                tabCRight.SelectedTab = tabCRight.TabPages(counterp)
                                SaveFile(False)
                                Exit For
                            ElseIf tabCRight.TabPages(counterp).Text = tmpsaver.Savefiles(counterr) Then
                                tabCRight.SelectedTab = tabCRight.TabPages(counterp)
                                ' SaveFile(True) is used only for tabs matched by text. OK moves
                                ' on to the next chosen file, and Cancel keeps the form open.
                                Dim drr As DialogResult = SaveFile(True)
                                If drr = Windows.Forms.DialogResult.OK Then
                                    Exit For
                                ElseIf drr = Windows.Forms.DialogResult.Cancel Then
                                    e.Cancel = True
                                    Exit Sub
                                End If
                            End If
                        Next
                    Next
                End If
                tabCRight.TabPages.Clear()
                tabCRight_ControlRemoved(tabCRight, New ControlEventArgs(Nothing))
                bw.Dispose()
            End If
            ' Shutdown steps run in their own Try, so a failure while disposing never stops the
            ' form from closing.
            Try
                FtpLister1.WriteFTPLog()
                For Each i As Control In Me.Controls
                    i.Dispose()
                Next
                If Not scn Is Nothing Then scn.Dispose()
                If Not comFun.SQCN Is Nothing Then comFun.SQCN.Dispose()
                If Not comFun.SQCMD Is Nothing Then comFun.SQCMD.Dispose()
            Catch ex As Exception
            End Try
        Catch ex As System.ComponentModel.Win32Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a message in the status bar: its name, with spaces for the underscores.
    ''' </summary>
    Friend Sub S(ByVal msg As Messages)
        tlstpMessages.Text = msg.ToString.Replace("_", " ")
        sttpMain.Refresh()
    End Sub

    ''' <summary>
    ''' Makes an editor tab for a language (php, html or css) and selects it. Without a path the
    ''' tab is untitled and numbered with TabNos; with one, it holds that file, and its Tag the path.
    ''' The editor is the page's Controls(0).
    ''' </summary>
    Private Sub NewTab(ByVal language As String, Optional ByVal filename As String = Nothing)
        Dim editor As New sciHighlighter(language)
        Dim page As New TabPage
        editor.Dock = DockStyle.Fill
        editor.ContextMenuStrip = ctxMain
        editor.Printing.PageSettings = printsettings
        editor.Styles.Default.BackColor = My.Settings.Backcolor
        editor.Styles.Default.Font = My.Settings.Font
        editor.Margins.Margin0.Width = If(My.Settings.Linenumbers, 30, 0)
        If filename Is Nothing Then
            TabNos += 1
            page.Text = "Untitled" & TabNos & "." & language
        Else
            editor.Text = File.ReadAllText(filename)
            editor.UndoRedo.EmptyUndoBuffer()
            editor.Modified = False
            page.Text = Path.GetFileName(filename)
            page.Tag = filename
        End If
        page.ImageIndex = 0
        page.Controls.Add(editor)
        tabCRight.TabPages.Add(page)
        tabCRight.SelectedTab = page
        scn = editor
        Me.Text = "PHPDuke - " & page.Text
        SetTabItems(True)
        editor.Focus()
    End Sub

    ''' <summary>
    ''' Enables or disables the items that act on an open tab.
    ''' </summary>
    Private Sub SetTabItems(ByVal enabled As Boolean)
        For Each item As ToolStripItem In New ToolStripItem() {SaveToolStripMenuItem, SaveasToolStripMenuItem, butSave, butFind, PageSetupToolStripMenuItem, PrintPreviewToolStripMenuItem, PrintToolStripMenuItem, RunAsIsToolStripMenuItem, RunFromHttpToolStripMenuItem, RunFromRemoteToolStripMenuItem, butRun, butRunbrowser, butRunServer, butRunExternal}
            item.Enabled = enabled
        Next
    End Sub

    ''' <summary>
    ''' Saves the selected tab to the path in its Tag. When saveAs is set or the tab was never
    ''' saved, a save dialog asks for the path first, and its answer is returned unless it is OK.
    ''' </summary>
    Friend Function SaveFile(ByVal saveAs As Boolean) As DialogResult
        If tabCRight.SelectedTab Is Nothing Then Return Windows.Forms.DialogResult.Cancel
        Dim page As TabPage = tabCRight.SelectedTab
        Dim filename As String = CStr(page.Tag)
        If saveAs OrElse String.IsNullOrEmpty(filename) Then
            Dim sfd As New SaveFileDialog
            sfd.FileName = page.Text
            sfd.InitialDirectory = If(String.IsNullOrEmpty(filename), My.Settings.PROJECT_LOC, Path.GetDirectoryName(filename))
            sfd.Filter = "PHP files (*.php)|*.php|HTML files (*.html;*.htm)|*.html;*.htm|CSS files (*.css)|*.css|All files (*.*)|*.*"
            sfd.FilterIndex = Array.IndexOf(New String() {"php", "html", "css"}, sciHighlighter.LanguageOf(page.Text)) + 1
            Dim ans As DialogResult = sfd.ShowDialog(Me)
            If ans <> Windows.Forms.DialogResult.OK Then Return ans
            filename = sfd.FileName
        End If
        Dim editor As sciHighlighter = CType(page.Controls(0), sciHighlighter)
        File.WriteAllText(filename, editor.Text)
        page.Tag = filename
        page.Text = Path.GetFileName(filename)
        editor.Modified = False
        Me.Text = "PHPDuke - " & page.Text
        Return Windows.Forms.DialogResult.OK
    End Function

    ''' <summary>
    ''' Opens a file in a new tab, or selects its tab when it is open already.
    ''' </summary>
    Friend Sub OpenThisFile(ByVal filetoopen As String)
        Try
            For Each page As TabPage In tabCRight.TabPages
                If CStr(page.Tag) = filetoopen Then
                    tabCRight.SelectedTab = page
                    Exit Sub
                End If
            Next
            NewTab(sciHighlighter.LanguageOf(filetoopen), filetoopen)
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the tabs given. Modified ones are listed in MultiSaver first: Yes saves the chosen
    ''' ones, No discards them, and Cancel, or a save that is cancelled, keeps all the tabs open.
    ''' </summary>
    Private Sub CloseTabs(ByVal pages As TabPage())
        Dim sfwin As New MultiSaver
        For Each page As TabPage In pages
            If CType(page.Controls(0), sciHighlighter).Modified Then sfwin.lstSavefiles.Items.Add(If(page.Tag, page.Text))
        Next
        If sfwin.lstSavefiles.Items.Count > 0 Then
            Dim ans As DialogResult = sfwin.ShowDialog(Me)
            If ans = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If ans = Windows.Forms.DialogResult.Yes Then
                For Each page As TabPage In pages
                    If Array.IndexOf(sfwin.Savefiles, CStr(If(page.Tag, page.Text))) >= 0 Then
                        tabCRight.SelectedTab = page
                        If SaveFile(False) <> Windows.Forms.DialogResult.OK Then Exit Sub
                    End If
                Next
            End If
        End If
        For Each page As TabPage In pages
            tabCRight.TabPages.Remove(page)
            page.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Reads a project folder into tvwLeft. With clear set, the tree is emptied and the folder is
    ''' its root; else the folder's contents go under node. Each node's Tag is its full path, and
    ''' its image tells its kind: the root 0, folders 5 (6 when selected), php 1, html 2, xml and
    ''' css 4, other files 3.
    ''' </summary>
    Friend Sub ReadProject(ByVal folder As String, ByVal clear As Boolean, ByVal node As TreeNode)
        If clear Then
            tvwLeft.Nodes.Clear()
            node = tvwLeft.Nodes.Add(folder, Path.GetFileName(folder.TrimEnd(Path.DirectorySeparatorChar)), 0, 0)
            node.Tag = folder
        End If
        For Each subfolder As String In Directory.GetDirectories(folder)
            Dim child As TreeNode = node.Nodes.Add(subfolder, Path.GetFileName(subfolder), 5, 6)
            child.Tag = subfolder
            ReadProject(subfolder, False, child)
        Next
        For Each filename As String In Directory.GetFiles(folder)
            Dim image As Integer
            Select Case Path.GetExtension(filename).ToLower
                Case ".php"
                    image = 1
                Case ".html", ".htm"
                    image = 2
                Case ".xml", ".css"
                    image = 4
                Case Else
                    image = 3
            End Select
            node.Nodes.Add(filename, Path.GetFileName(filename), image, image).Tag = filename
        Next
    End Sub
#End Region

#Region "Form Load"
    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            HtmlToolbar1.LoadTags()
            ' ReadTemplates must finish before bw starts, because both use comFun.SQCMD and
            ' comFun.SQCN.
            ReadTemplates()
            bw.RunWorkerAsync()
            INITLOAD = False
            FtpLister1.LoadAccounts()
            ' The log file is created only when missing, so an existing log is kept.
            If Not File.Exists(comFun.LOGFILE_PATH) Then
                File.Create(comFun.LOGFILE_PATH).Close()
            End If
            ' Runs last so the display settings also cover anything set up above.
            ResetStyles()
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub
#End Region

#Region "BG worker"
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        ReadBuiltInFuncs()
    End Sub
#End Region


End Class
