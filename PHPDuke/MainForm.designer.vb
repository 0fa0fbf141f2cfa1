Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.imgTab = New System.Windows.Forms.ImageList(Me.components)
        Me.PHPSettingsToolstripMenuitem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TemplatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FTPAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PHPHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HTMLHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RunAsIsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.RunFromHttpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RunFromRemoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.imglTree = New System.Windows.Forms.ImageList(Me.components)
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllButThisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HTMLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PHPToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UploadThisFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.butFind = New System.Windows.Forms.ToolStripButton
        Me.butRun = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.butRunbrowser = New System.Windows.Forms.ToolStripButton
        Me.butRunServer = New System.Windows.Forms.ToolStripButton
        Me.butSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstpMessages = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstpDuke = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlstpMain = New System.Windows.Forms.ToolStrip
        Me.tlstpDocuments = New System.Windows.Forms.ToolStripButton
        Me.tlstpBrowser = New System.Windows.Forms.ToolStripButton
        Me.butNew = New System.Windows.Forms.ToolStripDropDownButton
        Me.PHPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.butOpen = New System.Windows.Forms.ToolStripButton
        Me.butRunExternal = New System.Windows.Forms.ToolStripButton
        Me.sttpMain = New System.Windows.Forms.StatusStrip
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PHPToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HTMLToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FromTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.pnlDocuments = New System.Windows.Forms.Panel
        Me.tabCRight = New System.Windows.Forms.TabControl
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Dockabletoolbar1 = New PHPDuke.Dockabletoolbar
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.tvwLeft = New System.Windows.Forms.TreeView
        Me.ctxTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenProjectFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewPHPFileToolstripMenuitem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewHTMLFileToostripMenuitem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewCSSFileToostripMenuitem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenThisFileToostripMenuitem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtMethods = New System.Windows.Forms.TextBox
        Me.Dockabletoolbar2 = New PHPDuke.Dockabletoolbar
        Me.FtpLister1 = New PHPDuke.FTPLister
        Me.pnlBrowser = New System.Windows.Forms.Panel
        Me.tabText = New System.Windows.Forms.TabControl
        Me.tabWeb = New System.Windows.Forms.TabPage
        Me.weboutput = New System.Windows.Forms.WebBrowser
        Me.tabText1 = New System.Windows.Forms.TabPage
        Me.txtWeb = New System.Windows.Forms.TextBox
        Me.tlstpWeb = New System.Windows.Forms.ToolStrip
        Me.butBrowserback = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.butBrowserfore = New System.Windows.Forms.ToolStripButton
        Me.txtURL = New System.Windows.Forms.ToolStripTextBox
        Me.butBrowserRefresh = New System.Windows.Forms.ToolStripButton
        Me.butBrowserStop = New System.Windows.Forms.ToolStripButton
        Me.pnlMainContainer = New System.Windows.Forms.Panel
        Me.ctxMain.SuspendLayout()
        Me.tlstpMain.SuspendLayout()
        Me.sttpMain.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.pnlDocuments.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.ctxTree.SuspendLayout()
        Me.pnlBrowser.SuspendLayout()
        Me.tabText.SuspendLayout()
        Me.tabWeb.SuspendLayout()
        Me.tabText1.SuspendLayout()
        Me.tlstpWeb.SuspendLayout()
        Me.pnlMainContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PreferencesToolStripMenuItem.Text = "&Preferences"
        '
        'imgTab
        '
        Me.imgTab.ImageStream = CType(resources.GetObject("imgTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTab.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTab.Images.SetKeyName(0, "saved.ico")
        Me.imgTab.Images.SetKeyName(1, "modified.ico")
        '
        'PHPSettingsToolstripMenuitem1
        '
        Me.PHPSettingsToolstripMenuitem1.Name = "PHPSettingsToolstripMenuitem1"
        Me.PHPSettingsToolstripMenuitem1.Size = New System.Drawing.Size(139, 22)
        Me.PHPSettingsToolstripMenuitem1.Text = "P&HP Settings"
        '
        'TemplatesToolStripMenuItem
        '
        Me.TemplatesToolStripMenuItem.Name = "TemplatesToolStripMenuItem"
        Me.TemplatesToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.TemplatesToolStripMenuItem.Text = "&Templates"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PHPSettingsToolstripMenuitem1, Me.PreferencesToolStripMenuItem, Me.TemplatesToolStripMenuItem, Me.FTPAccountsToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'FTPAccountsToolStripMenuItem
        '
        Me.FTPAccountsToolStripMenuItem.Name = "FTPAccountsToolStripMenuItem"
        Me.FTPAccountsToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.FTPAccountsToolStripMenuItem.Text = "&FTP Accounts"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.PHPHelpToolStripMenuItem, Me.HTMLHelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'PHPHelpToolStripMenuItem
        '
        Me.PHPHelpToolStripMenuItem.Name = "PHPHelpToolStripMenuItem"
        Me.PHPHelpToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.PHPHelpToolStripMenuItem.Text = "&PHP help"
        '
        'HTMLHelpToolStripMenuItem
        '
        Me.HTMLHelpToolStripMenuItem.Name = "HTMLHelpToolStripMenuItem"
        Me.HTMLHelpToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HTMLHelpToolStripMenuItem.Text = "&HTML help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'RunAsIsToolStripMenuItem
        '
        Me.RunAsIsToolStripMenuItem.Enabled = False
        Me.RunAsIsToolStripMenuItem.Name = "RunAsIsToolStripMenuItem"
        Me.RunAsIsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.RunAsIsToolStripMenuItem.Text = "Run &as is"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(113, 6)
        '
        'RunFromHttpToolStripMenuItem
        '
        Me.RunFromHttpToolStripMenuItem.Enabled = False
        Me.RunFromHttpToolStripMenuItem.Name = "RunFromHttpToolStripMenuItem"
        Me.RunFromHttpToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.RunFromHttpToolStripMenuItem.Text = "&Run from local"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Enabled = False
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Enabled = False
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.FindToolStripMenuItem.Text = "&Find"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Enabled = False
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'ReplaceToolStripMenuItem
        '
        Me.ReplaceToolStripMenuItem.Enabled = False
        Me.ReplaceToolStripMenuItem.Name = "ReplaceToolStripMenuItem"
        Me.ReplaceToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ReplaceToolStripMenuItem.Text = "&Replace"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RunAsIsToolStripMenuItem, Me.RunFromHttpToolStripMenuItem, Me.RunFromRemoteToolStripMenuItem})
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.DebugToolStripMenuItem.Text = "&Debug"
        '
        'RunFromRemoteToolStripMenuItem
        '
        Me.RunFromRemoteToolStripMenuItem.Enabled = False
        Me.RunFromRemoteToolStripMenuItem.Name = "RunFromRemoteToolStripMenuItem"
        Me.RunFromRemoteToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.RunFromRemoteToolStripMenuItem.Text = "&Run from remote"
        '
        'ProjectToolStripMenuItem
        '
        Me.ProjectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenProjectToolStripMenuItem, Me.CloseProjectToolStripMenuItem})
        Me.ProjectToolStripMenuItem.Name = "ProjectToolStripMenuItem"
        Me.ProjectToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ProjectToolStripMenuItem.Text = "&Project"
        '
        'OpenProjectToolStripMenuItem
        '
        Me.OpenProjectToolStripMenuItem.Name = "OpenProjectToolStripMenuItem"
        Me.OpenProjectToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OpenProjectToolStripMenuItem.Text = "Open p&roject folder"
        '
        'CloseProjectToolStripMenuItem
        '
        Me.CloseProjectToolStripMenuItem.Name = "CloseProjectToolStripMenuItem"
        Me.CloseProjectToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CloseProjectToolStripMenuItem.Text = "&Close project folder"
        '
        'imglTree
        '
        Me.imglTree.ImageStream = CType(resources.GetObject("imglTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglTree.TransparentColor = System.Drawing.Color.Transparent
        Me.imglTree.Images.SetKeyName(0, "newproject.ico")
        Me.imglTree.Images.SetKeyName(1, "php.ico")
        Me.imglTree.Images.SetKeyName(2, "html.ico")
        Me.imglTree.Images.SetKeyName(3, "notebook.ico")
        Me.imglTree.Images.SetKeyName(4, "xml.ico")
        Me.imglTree.Images.SetKeyName(5, "Open.ico")
        Me.imglTree.Images.SetKeyName(6, "OpenFile.ico")
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseToolStripMenuItem.Text = "&Close this"
        '
        'CloseAllButThisToolStripMenuItem
        '
        Me.CloseAllButThisToolStripMenuItem.Name = "CloseAllButThisToolStripMenuItem"
        Me.CloseAllButThisToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseAllButThisToolStripMenuItem.Text = "C&lose all but this"
        '
        'HTMLToolStripMenuItem1
        '
        Me.HTMLToolStripMenuItem1.Name = "HTMLToolStripMenuItem1"
        Me.HTMLToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.HTMLToolStripMenuItem1.Text = "&HTML"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseAllToolStripMenuItem.Text = "Clos&e all"
        '
        'PHPToolStripMenuItem1
        '
        Me.PHPToolStripMenuItem1.Name = "PHPToolStripMenuItem1"
        Me.PHPToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.PHPToolStripMenuItem1.Text = "&PHP"
        '
        'NewToolStripMenuItem1
        '
        Me.NewToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PHPToolStripMenuItem1, Me.HTMLToolStripMenuItem1})
        Me.NewToolStripMenuItem1.Name = "NewToolStripMenuItem1"
        Me.NewToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.NewToolStripMenuItem1.Text = "&New"
        '
        'ctxMain
        '
        Me.ctxMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem1, Me.CloseToolStripMenuItem, Me.CloseAllButThisToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.UploadThisFileToolStripMenuItem})
        Me.ctxMain.Name = "ctxMain"
        Me.ctxMain.Size = New System.Drawing.Size(153, 114)
        '
        'UploadThisFileToolStripMenuItem
        '
        Me.UploadThisFileToolStripMenuItem.Name = "UploadThisFileToolStripMenuItem"
        Me.UploadThisFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UploadThisFileToolStripMenuItem.Text = "&Upload this file"
        '
        'SelectallToolStripMenuItem
        '
        Me.SelectallToolStripMenuItem.Enabled = False
        Me.SelectallToolStripMenuItem.Name = "SelectallToolStripMenuItem"
        Me.SelectallToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SelectallToolStripMenuItem.Text = "Select &all"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Enabled = False
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'butFind
        '
        Me.butFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butFind.Enabled = False
        Me.butFind.Image = My.Resources.Resources.search
        Me.butFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butFind.Name = "butFind"
        Me.butFind.Size = New System.Drawing.Size(23, 22)
        Me.butFind.Text = "ToolStripButton1"
        Me.butFind.ToolTipText = "Find text"
        '
        'butRun
        '
        Me.butRun.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butRun.Enabled = False
        Me.butRun.Image = My.Resources.Resources.run1
        Me.butRun.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butRun.Name = "butRun"
        Me.butRun.Size = New System.Drawing.Size(23, 22)
        Me.butRun.Text = "ToolStripButton4"
        Me.butRun.ToolTipText = "Run with php.exe"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'butRunbrowser
        '
        Me.butRunbrowser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butRunbrowser.Enabled = False
        Me.butRunbrowser.Image = My.Resources.Resources.runbrowser1
        Me.butRunbrowser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butRunbrowser.Name = "butRunbrowser"
        Me.butRunbrowser.Size = New System.Drawing.Size(23, 22)
        Me.butRunbrowser.Text = "ToolStripButton4"
        Me.butRunbrowser.ToolTipText = "Run directly"
        '
        'butRunServer
        '
        Me.butRunServer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butRunServer.Enabled = False
        Me.butRunServer.Image = My.Resources.Resources.runserver
        Me.butRunServer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butRunServer.Name = "butRunServer"
        Me.butRunServer.Size = New System.Drawing.Size(23, 22)
        Me.butRunServer.ToolTipText = "Run from http://localhost"
        '
        'butSave
        '
        Me.butSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butSave.Enabled = False
        Me.butSave.Image = CType(resources.GetObject("butSave.Image"), System.Drawing.Image)
        Me.butSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(23, 22)
        Me.butSave.Text = "ToolStripButton3"
        Me.butSave.ToolTipText = "Save file"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tlstpMessages
        '
        Me.tlstpMessages.AutoSize = False
        Me.tlstpMessages.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tlstpMessages.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tlstpMessages.Name = "tlstpMessages"
        Me.tlstpMessages.Size = New System.Drawing.Size(690, 17)
        Me.tlstpMessages.Spring = True
        Me.tlstpMessages.Text = "Ready"
        Me.tlstpMessages.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tlstpDuke
        '
        Me.tlstpDuke.Image = My.Resources.Resources.duke
        Me.tlstpDuke.Name = "tlstpDuke"
        Me.tlstpDuke.Size = New System.Drawing.Size(66, 17)
        Me.tlstpDuke.Text = "PHPDuke"
        '
        'tlstpMain
        '
        Me.tlstpMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlstpDocuments, Me.tlstpBrowser, Me.butNew, Me.butOpen, Me.ToolStripSeparator2, Me.butSave, Me.ToolStripSeparator1, Me.butFind, Me.ToolStripSeparator3, Me.butRun, Me.butRunbrowser, Me.butRunServer, Me.butRunExternal, Me.ToolStripSeparator4})
        Me.tlstpMain.Location = New System.Drawing.Point(0, 24)
        Me.tlstpMain.Name = "tlstpMain"
        Me.tlstpMain.Size = New System.Drawing.Size(771, 25)
        Me.tlstpMain.TabIndex = 10
        Me.tlstpMain.Text = "ToolStrip1"
        '
        'tlstpDocuments
        '
        Me.tlstpDocuments.BackColor = System.Drawing.SystemColors.HotTrack
        Me.tlstpDocuments.Checked = True
        Me.tlstpDocuments.CheckOnClick = True
        Me.tlstpDocuments.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tlstpDocuments.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstpDocuments.Image = CType(resources.GetObject("tlstpDocuments.Image"), System.Drawing.Image)
        Me.tlstpDocuments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstpDocuments.Name = "tlstpDocuments"
        Me.tlstpDocuments.Size = New System.Drawing.Size(64, 22)
        Me.tlstpDocuments.Text = "Docu&ments"
        '
        'tlstpBrowser
        '
        Me.tlstpBrowser.BackColor = System.Drawing.SystemColors.HotTrack
        Me.tlstpBrowser.CheckOnClick = True
        Me.tlstpBrowser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstpBrowser.Image = CType(resources.GetObject("tlstpBrowser.Image"), System.Drawing.Image)
        Me.tlstpBrowser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstpBrowser.Name = "tlstpBrowser"
        Me.tlstpBrowser.Size = New System.Drawing.Size(50, 22)
        Me.tlstpBrowser.Text = "&Browser"
        '
        'butNew
        '
        Me.butNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butNew.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PHPToolStripMenuItem, Me.HTMLToolStripMenuItem, Me.OtherToolStripMenuItem})
        Me.butNew.Image = CType(resources.GetObject("butNew.Image"), System.Drawing.Image)
        Me.butNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butNew.Name = "butNew"
        Me.butNew.Size = New System.Drawing.Size(29, 22)
        Me.butNew.Text = "O"
        Me.butNew.ToolTipText = "New file"
        '
        'PHPToolStripMenuItem
        '
        Me.PHPToolStripMenuItem.Name = "PHPToolStripMenuItem"
        Me.PHPToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.PHPToolStripMenuItem.Text = "&PHP"
        '
        'HTMLToolStripMenuItem
        '
        Me.HTMLToolStripMenuItem.Name = "HTMLToolStripMenuItem"
        Me.HTMLToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.HTMLToolStripMenuItem.Text = "&HTML"
        '
        'OtherToolStripMenuItem
        '
        Me.OtherToolStripMenuItem.Name = "OtherToolStripMenuItem"
        Me.OtherToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.OtherToolStripMenuItem.Text = "&CSS"
        '
        'butOpen
        '
        Me.butOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butOpen.Image = CType(resources.GetObject("butOpen.Image"), System.Drawing.Image)
        Me.butOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butOpen.Name = "butOpen"
        Me.butOpen.Size = New System.Drawing.Size(23, 22)
        Me.butOpen.Text = "ToolStripButton2"
        Me.butOpen.ToolTipText = "Open file"
        '
        'butRunExternal
        '
        Me.butRunExternal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butRunExternal.Enabled = False
        Me.butRunExternal.Image = My.Resources.Resources.runexternal
        Me.butRunExternal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butRunExternal.Name = "butRunExternal"
        Me.butRunExternal.Size = New System.Drawing.Size(23, 22)
        Me.butRunExternal.Text = "ToolStripButton1"
        Me.butRunExternal.ToolTipText = "Run external"
        '
        'sttpMain
        '
        Me.sttpMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlstpDuke, Me.tlstpMessages})
        Me.sttpMain.Location = New System.Drawing.Point(0, 507)
        Me.sttpMain.Name = "sttpMain"
        Me.sttpMain.Size = New System.Drawing.Size(771, 22)
        Me.sttpMain.TabIndex = 9
        Me.sttpMain.Text = "StatusStrip1"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Enabled = False
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print pre&view"
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Enabled = False
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page set&up"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Enabled = False
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(134, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(134, 6)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Enabled = False
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Enabled = False
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'SaveasToolStripMenuItem
        '
        Me.SaveasToolStripMenuItem.Enabled = False
        Me.SaveasToolStripMenuItem.Name = "SaveasToolStripMenuItem"
        Me.SaveasToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.SaveasToolStripMenuItem.Text = "Save &as"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SelectallToolStripMenuItem, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripMenuItem4, Me.FindToolStripMenuItem, Me.ReplaceToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PHPToolStripMenuItem2, Me.HTMLToolStripMenuItem2, Me.CSSToolStripMenuItem, Me.FromTemplateToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.NewToolStripMenuItem.Text = "&New.."
        '
        'PHPToolStripMenuItem2
        '
        Me.PHPToolStripMenuItem2.Name = "PHPToolStripMenuItem2"
        Me.PHPToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.PHPToolStripMenuItem2.Size = New System.Drawing.Size(181, 22)
        Me.PHPToolStripMenuItem2.Text = "&PHP"
        '
        'HTMLToolStripMenuItem2
        '
        Me.HTMLToolStripMenuItem2.Name = "HTMLToolStripMenuItem2"
        Me.HTMLToolStripMenuItem2.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.HTMLToolStripMenuItem2.Size = New System.Drawing.Size(181, 22)
        Me.HTMLToolStripMenuItem2.Text = "&HTML"
        '
        'CSSToolStripMenuItem
        '
        Me.CSSToolStripMenuItem.Name = "CSSToolStripMenuItem"
        Me.CSSToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.CSSToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CSSToolStripMenuItem.Text = "&CSS"
        '
        'FromTemplateToolStripMenuItem
        '
        Me.FromTemplateToolStripMenuItem.Name = "FromTemplateToolStripMenuItem"
        Me.FromTemplateToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.FromTemplateToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.FromTemplateToolStripMenuItem.Text = "&From template"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.SaveasToolStripMenuItem, Me.ToolStripMenuItem2, Me.PageSetupToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(134, 6)
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ProjectToolStripMenuItem, Me.DebugToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(771, 24)
        Me.mnuMain.TabIndex = 11
        Me.mnuMain.Text = "MenuStrip1"
        '
        'pnlDocuments
        '
        Me.pnlDocuments.Controls.Add(Me.tabCRight)
        Me.pnlDocuments.Controls.Add(Me.Splitter1)
        Me.pnlDocuments.Controls.Add(Me.Splitter2)
        Me.pnlDocuments.Controls.Add(Me.Dockabletoolbar1)
        Me.pnlDocuments.Controls.Add(Me.Dockabletoolbar2)
        Me.pnlDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDocuments.Location = New System.Drawing.Point(0, 0)
        Me.pnlDocuments.Name = "pnlDocuments"
        Me.pnlDocuments.Size = New System.Drawing.Size(771, 458)
        Me.pnlDocuments.TabIndex = 3
        '
        'tabCRight
        '
        Me.tabCRight.AllowDrop = True
        Me.tabCRight.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabCRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCRight.ImageList = Me.imgTab
        Me.tabCRight.Location = New System.Drawing.Point(121, 0)
        Me.tabCRight.Multiline = True
        Me.tabCRight.Name = "tabCRight"
        Me.tabCRight.SelectedIndex = 0
        Me.tabCRight.Size = New System.Drawing.Size(450, 458)
        Me.tabCRight.TabIndex = 19
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.Splitter1.Location = New System.Drawing.Point(118, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 458)
        Me.Splitter1.TabIndex = 18
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.SystemColors.Control
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(571, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 458)
        Me.Splitter2.TabIndex = 17
        Me.Splitter2.TabStop = False
        '
        'Dockabletoolbar1
        '
        Me.Dockabletoolbar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Dockabletoolbar1.InnerControl = Me.SplitContainer2
        Me.Dockabletoolbar1.Location = New System.Drawing.Point(0, 0)
        Me.Dockabletoolbar1.Name = "Dockabletoolbar1"
        Me.Dockabletoolbar1.Size = New System.Drawing.Size(118, 458)
        Me.Dockabletoolbar1.TabIndex = 13
        Me.Dockabletoolbar1.Title = "Local Projects"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.tvwLeft)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtMethods)
        Me.SplitContainer2.Size = New System.Drawing.Size(118, 439)
        Me.SplitContainer2.SplitterDistance = 351
        Me.SplitContainer2.TabIndex = 0
        '
        'tvwLeft
        '
        Me.tvwLeft.ContextMenuStrip = Me.ctxTree
        Me.tvwLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwLeft.ImageIndex = 0
        Me.tvwLeft.ImageList = Me.imglTree
        Me.tvwLeft.Location = New System.Drawing.Point(0, 0)
        Me.tvwLeft.Name = "tvwLeft"
        Me.tvwLeft.SelectedImageIndex = 0
        Me.tvwLeft.Size = New System.Drawing.Size(116, 349)
        Me.tvwLeft.TabIndex = 2
        '
        'ctxTree
        '
        Me.ctxTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenProjectFolderToolStripMenuItem, Me.ReloadToolStripMenuItem, Me.NewPHPFileToolstripMenuitem, Me.NewHTMLFileToostripMenuitem, Me.NewCSSFileToostripMenuitem, Me.OpenThisFileToostripMenuitem})
        Me.ctxTree.Name = "ctxTree"
        Me.ctxTree.Size = New System.Drawing.Size(169, 136)
        '
        'OpenProjectFolderToolStripMenuItem
        '
        Me.OpenProjectFolderToolStripMenuItem.Name = "OpenProjectFolderToolStripMenuItem"
        Me.OpenProjectFolderToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OpenProjectFolderToolStripMenuItem.Text = "Open pro&ject folder"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ReloadToolStripMenuItem.Text = "&Reload"
        '
        'NewPHPFileToolstripMenuitem
        '
        Me.NewPHPFileToolstripMenuitem.Name = "NewPHPFileToolstripMenuitem"
        Me.NewPHPFileToolstripMenuitem.Size = New System.Drawing.Size(168, 22)
        Me.NewPHPFileToolstripMenuitem.Text = "New &PHP file"
        '
        'NewHTMLFileToostripMenuitem
        '
        Me.NewHTMLFileToostripMenuitem.Name = "NewHTMLFileToostripMenuitem"
        Me.NewHTMLFileToostripMenuitem.Size = New System.Drawing.Size(168, 22)
        Me.NewHTMLFileToostripMenuitem.Text = "New &HTML file"
        '
        'NewCSSFileToostripMenuitem
        '
        Me.NewCSSFileToostripMenuitem.Name = "NewCSSFileToostripMenuitem"
        Me.NewCSSFileToostripMenuitem.Size = New System.Drawing.Size(168, 22)
        Me.NewCSSFileToostripMenuitem.Text = "New &CSS file"
        '
        'OpenThisFileToostripMenuitem
        '
        Me.OpenThisFileToostripMenuitem.Name = "OpenThisFileToostripMenuitem"
        Me.OpenThisFileToostripMenuitem.Size = New System.Drawing.Size(168, 22)
        Me.OpenThisFileToostripMenuitem.Text = "&Open this file"
        '
        'txtMethods
        '
        Me.txtMethods.BackColor = System.Drawing.SystemColors.Info
        Me.txtMethods.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMethods.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMethods.Location = New System.Drawing.Point(0, 0)
        Me.txtMethods.Multiline = True
        Me.txtMethods.Name = "txtMethods"
        Me.txtMethods.Size = New System.Drawing.Size(116, 82)
        Me.txtMethods.TabIndex = 7
        '
        'Dockabletoolbar2
        '
        Me.Dockabletoolbar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Dockabletoolbar2.InnerControl = Me.FtpLister1
        Me.Dockabletoolbar2.Location = New System.Drawing.Point(574, 0)
        Me.Dockabletoolbar2.Name = "Dockabletoolbar2"
        Me.Dockabletoolbar2.Size = New System.Drawing.Size(197, 458)
        Me.Dockabletoolbar2.TabIndex = 15
        Me.Dockabletoolbar2.Title = "FTP Directories"
        '
        'FtpLister1
        '
        Me.FtpLister1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FtpLister1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FtpLister1.Location = New System.Drawing.Point(0, 0)
        Me.FtpLister1.Name = "FtpLister1"
        Me.FtpLister1.Size = New System.Drawing.Size(197, 439)
        Me.FtpLister1.TabIndex = 17
        '
        'pnlBrowser
        '
        Me.pnlBrowser.Controls.Add(Me.tabText)
        Me.pnlBrowser.Controls.Add(Me.tlstpWeb)
        Me.pnlBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBrowser.Location = New System.Drawing.Point(0, 0)
        Me.pnlBrowser.Name = "pnlBrowser"
        Me.pnlBrowser.Size = New System.Drawing.Size(771, 458)
        Me.pnlBrowser.TabIndex = 13
        Me.pnlBrowser.Visible = False
        '
        'tabText
        '
        Me.tabText.Controls.Add(Me.tabWeb)
        Me.tabText.Controls.Add(Me.tabText1)
        Me.tabText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabText.Location = New System.Drawing.Point(0, 25)
        Me.tabText.Name = "tabText"
        Me.tabText.SelectedIndex = 0
        Me.tabText.Size = New System.Drawing.Size(771, 433)
        Me.tabText.TabIndex = 3
        '
        'tabWeb
        '
        Me.tabWeb.Controls.Add(Me.weboutput)
        Me.tabWeb.Location = New System.Drawing.Point(4, 22)
        Me.tabWeb.Name = "tabWeb"
        Me.tabWeb.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWeb.Size = New System.Drawing.Size(763, 407)
        Me.tabWeb.TabIndex = 0
        Me.tabWeb.Text = "Browser output"
        Me.tabWeb.UseVisualStyleBackColor = True
        '
        'weboutput
        '
        Me.weboutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.weboutput.Location = New System.Drawing.Point(3, 3)
        Me.weboutput.MinimumSize = New System.Drawing.Size(20, 20)
        Me.weboutput.Name = "weboutput"
        Me.weboutput.Size = New System.Drawing.Size(757, 401)
        Me.weboutput.TabIndex = 0
        '
        'tabText1
        '
        Me.tabText1.Controls.Add(Me.txtWeb)
        Me.tabText1.Location = New System.Drawing.Point(4, 22)
        Me.tabText1.Name = "tabText1"
        Me.tabText1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabText1.Size = New System.Drawing.Size(763, 407)
        Me.tabText1.TabIndex = 1
        Me.tabText1.Text = "Parsed text"
        Me.tabText1.UseVisualStyleBackColor = True
        '
        'txtWeb
        '
        Me.txtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWeb.Location = New System.Drawing.Point(3, 3)
        Me.txtWeb.Multiline = True
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(757, 401)
        Me.txtWeb.TabIndex = 0
        '
        'tlstpWeb
        '
        Me.tlstpWeb.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butBrowserback, Me.ToolStripSeparator5, Me.butBrowserfore, Me.txtURL, Me.butBrowserRefresh, Me.butBrowserStop})
        Me.tlstpWeb.Location = New System.Drawing.Point(0, 0)
        Me.tlstpWeb.Name = "tlstpWeb"
        Me.tlstpWeb.Size = New System.Drawing.Size(771, 25)
        Me.tlstpWeb.TabIndex = 2
        Me.tlstpWeb.Text = "ToolStrip1"
        '
        'butBrowserback
        '
        Me.butBrowserback.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butBrowserback.Image = My.Resources.Resources.back
        Me.butBrowserback.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butBrowserback.Name = "butBrowserback"
        Me.butBrowserback.Size = New System.Drawing.Size(23, 22)
        Me.butBrowserback.Text = "ToolStripButton1"
        Me.butBrowserback.ToolTipText = "Go back"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'butBrowserfore
        '
        Me.butBrowserfore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butBrowserfore.Image = My.Resources.Resources.fore
        Me.butBrowserfore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butBrowserfore.Name = "butBrowserfore"
        Me.butBrowserfore.Size = New System.Drawing.Size(23, 22)
        Me.butBrowserfore.Text = "ToolStripButton2"
        Me.butBrowserfore.ToolTipText = "Go forward"
        '
        'txtURL
        '
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(421, 25)
        '
        'butBrowserRefresh
        '
        Me.butBrowserRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butBrowserRefresh.Image = My.Resources.Resources.refresh1
        Me.butBrowserRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butBrowserRefresh.Name = "butBrowserRefresh"
        Me.butBrowserRefresh.Size = New System.Drawing.Size(23, 22)
        Me.butBrowserRefresh.Text = "ToolStripButton3"
        Me.butBrowserRefresh.ToolTipText = "Refresh contents"
        '
        'butBrowserStop
        '
        Me.butBrowserStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butBrowserStop.Image = My.Resources.Resources.delete1
        Me.butBrowserStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butBrowserStop.Name = "butBrowserStop"
        Me.butBrowserStop.Size = New System.Drawing.Size(23, 22)
        Me.butBrowserStop.Text = "ToolStripButton4"
        Me.butBrowserStop.ToolTipText = "Stop navigating"
        '
        'pnlMainContainer
        '
        Me.pnlMainContainer.Controls.Add(Me.pnlDocuments)
        Me.pnlMainContainer.Controls.Add(Me.pnlBrowser)
        Me.pnlMainContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMainContainer.Location = New System.Drawing.Point(0, 49)
        Me.pnlMainContainer.Name = "pnlMainContainer"
        Me.pnlMainContainer.Size = New System.Drawing.Size(771, 458)
        Me.pnlMainContainer.TabIndex = 14
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 529)
        Me.Controls.Add(Me.pnlMainContainer)
        Me.Controls.Add(Me.tlstpMain)
        Me.Controls.Add(Me.sttpMain)
        Me.Controls.Add(Me.mnuMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PHPDuke"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ctxMain.ResumeLayout(False)
        Me.tlstpMain.ResumeLayout(False)
        Me.tlstpMain.PerformLayout()
        Me.sttpMain.ResumeLayout(False)
        Me.sttpMain.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.pnlDocuments.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ctxTree.ResumeLayout(False)
        Me.pnlBrowser.ResumeLayout(False)
        Me.pnlBrowser.PerformLayout()
        Me.tabText.ResumeLayout(False)
        Me.tabWeb.ResumeLayout(False)
        Me.tabText1.ResumeLayout(False)
        Me.tabText1.PerformLayout()
        Me.tlstpWeb.ResumeLayout(False)
        Me.tlstpWeb.PerformLayout()
        Me.pnlMainContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
