' Holds the controls and shared state of the main editor window, a Windows Forms form with menus,
' toolbars, a status strip, a project tree, document tabs and an embedded web browser. Every
' control field is Nothing until the constructor calls InitializeComponent, which in the designer
' pattern creates and wires them. A few private fields hold state for the rest of the class: a
' highlighter and a tab page held through WithEvents, an integer counter that starts at zero, a
' Boolean that starts True, the shared print page settings, and a background worker. Dispose tears
' down the component container before handing off to the base form.
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Drawing.Text
Imports System.ComponentModel
Imports System.Drawing.Design

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MainFrm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend, so any code in the assembly can reach it, and WithEvents, so a
    ''' method with a Handles clause on it is attached to whatever object the field holds at the
    ''' time.
    ''' </summary>
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgTab As System.Windows.Forms.ImageList
    Friend WithEvents PHPSettingsToolstripMenuitem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PHPHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTMLHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RunAsIsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RunFromHttpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imglTree As System.Windows.Forms.ImageList
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllButThisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTMLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PHPToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents butRun As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butRunbrowser As System.Windows.Forms.ToolStripButton
    Friend WithEvents butRunServer As System.Windows.Forms.ToolStripButton
    Friend WithEvents butSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstpMessages As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstpDuke As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlstpMain As System.Windows.Forms.ToolStrip
    Friend WithEvents butNew As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' PHPToolStripMenuItem, PHPToolStripMenuItem1 and PHPToolStripMenuItem2 are three separate
    ''' items, as are the numbered HTML items, so a handler bound to one does not fire for the
    ''' others.
    ''' </summary>
    Friend WithEvents PHPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents sttpMain As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PHPToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTMLToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents FTPAccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butRunExternal As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstpDocuments As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstpBrowser As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' FTPLister and Dockabletoolbar are types of this project rather than framework controls, so
    ''' their members and events come from PHPDuke itself.
    ''' </summary>
    Friend WithEvents FtpLister1 As PHPDuke.FTPLister
    Friend WithEvents Dockabletoolbar2 As PHPDuke.Dockabletoolbar
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtMethods As System.Windows.Forms.TextBox
    Friend WithEvents tvwLeft As System.Windows.Forms.TreeView
    Friend WithEvents Dockabletoolbar1 As PHPDuke.Dockabletoolbar
    Friend WithEvents pnlDocuments As System.Windows.Forms.Panel
    Friend WithEvents tabCRight As System.Windows.Forms.TabControl
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBrowser As System.Windows.Forms.Panel
    Friend WithEvents tlstpWeb As System.Windows.Forms.ToolStrip
    Friend WithEvents butBrowserback As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butBrowserfore As System.Windows.Forms.ToolStripButton
    Friend WithEvents butBrowserRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents butBrowserStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabText As System.Windows.Forms.TabControl
    Friend WithEvents tabWeb As System.Windows.Forms.TabPage
    Friend WithEvents weboutput As System.Windows.Forms.WebBrowser
    Friend WithEvents tabText1 As System.Windows.Forms.TabPage
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents txtURL As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents pnlMainContainer As System.Windows.Forms.Panel
    Friend WithEvents UploadThisFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxTree As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewPHPFileToolstripMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewHTMLFileToostripMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewCSSFileToostripMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenThisFileToostripMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RunFromRemoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenProjectFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Assigning a new object to a WithEvents field such as this one detaches the Handles-bound
    ''' methods from the previous object and attaches them to the new one. Only the object held at
    ''' that moment raises into those handlers, and setting the field to Nothing stops them.
    ''' </summary>
    Private WithEvents scn As sciHighlighter
    Private WithEvents tp As TabPage

    ''' <summary>
    ''' Both values are set fresh for each MainFrm instance: the counter at zero and the flag at
    ''' True.
    ''' </summary>
    Private TabNos As Integer = 0
    Private INITLOAD As Boolean = True
    ''' <summary>
    ''' The page settings that Page setup edits and every editor prints with.
    ''' </summary>
    Private printsettings As New System.Drawing.Printing.PageSettings
    ''' <summary>
    ''' Created by its field initializer, so it exists before InitializeComponent runs in the
    ''' constructor. WithEvents lets Handles clauses on its DoWork, ProgressChanged and
    ''' RunWorkerCompleted events bind to this instance.
    ''' </summary>
    Private WithEvents bw As New BackgroundWorker

    ''' <summary>
    ''' Field initializers above run before this body, then InitializeComponent builds the controls.
    ''' Any code that touches a control field before that call would find Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when this is reached from finalization, where managed objects may
        ' already be collected, so the container is disposed only on an explicit Dispose. The
        ' Nothing check covers a form whose designer added no container components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form releases its own resources whatever the disposing
        ' flag.
        MyBase.Dispose(disposing)
    End Sub

End Class
