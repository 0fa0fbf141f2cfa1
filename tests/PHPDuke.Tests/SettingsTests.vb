Imports System.IO

''' <summary>
''' Preferences, PHP Settings, the help files and the About box.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub Preferences_OK_SavesTheSettingsAndAppliesThemToOpenEditorsAndPanels()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   ' Opens a PHP and a CSS tab, so the preferences must reach more than one open
                   ' editor.
                   frm.PHPToolStripMenuItem2.PerformClick()
                   frm.CSSToolStripMenuItem.PerformClick()
                   Dim font As New Font(FontFamily.GenericSansSerif, 14)
                   Dim dialog As Form = UI.Answer(Sub(d)
                                                      Dim prefs As Preferences = CType(d, Preferences)
                                                      ' The dialog must open filled with the current
                                                      ' settings.
                                                      Assert.Equal(UI.Settings.LOCAL_PATH, prefs.txtLocalPath.Text)
                                                      prefs.butBackcolor.BackColor = Color.LightYellow
                                                      prefs.butFont.Font = font
                                                      prefs.chkLinenumbers.Checked = False
                                                      prefs.chkShowFTP.Checked = False
                                                      prefs.txtLocalHost.Text = "http://127.0.0.1:8080"
                                                      UI.Click(d, "OK")
                                                  End Sub, Sub() frm.PreferencesToolStripMenuItem.PerformClick())
                   Try
                       Assert.IsType(Of Preferences)(dialog)
                       Assert.Equal("http://127.0.0.1:8080", UI.Settings.LOCAL_HOST)
                       Assert.Equal(Color.LightYellow, UI.Settings.Backcolor)
                       For Each page As TabPage In frm.tabCRight.TabPages
                           ' Every page holds its editor as its first control.
                           Dim editor As sciHighlighter = CType(page.Controls(0), sciHighlighter)
                           Assert.Equal(Color.LightYellow, editor.BackColor)
                           Assert.Equal(14, editor.Font.SizeInPoints)
                           ' With line numbers off, the first margin has width 0.
                           Assert.Equal(0, editor.Margins.Margin0.Width)
                       Next
                       ' Turning off the FTP option hides the FTP toolbar and its splitter, while
                       ' the project toolbar stays visible.
                       Assert.False(frm.Dockabletoolbar2.Visible)
                       Assert.False(frm.Splitter2.Visible)
                       Assert.True(frm.Dockabletoolbar1.Visible)
                       ' Reloading reads the settings back from disk, proving that OK saved them
                       ' and did not just set them in memory.
                       UI.Settings.Reload()
                       Assert.Equal(Color.LightYellow, UI.Settings.Backcolor)
                       Assert.False(UI.Settings.ShowFTP)
                   Finally
                       ' Resets the settings, styles and tabs even when an assertion fails, so
                       ' later tests start from the defaults; the check after the Try shows the
                       ' reset brought the FTP toolbar back.
                       UI.Settings.Reset()
                       frm.ResetStyles()
                       frm.tabCRight.TabPages.Clear()
                   End Try
                   Assert.True(frm.Dockabletoolbar2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub PHPSettings_OpensPreferences_AndCancelChangesNothing()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   Dim before As String = UI.Settings.REMOTE_SERVER
                   ' Edits two fields and then cancels; neither the setting nor the project
                   ' toolbar may change.
                   Dim dialog As Form = UI.Answer(Sub(d)
                                                      CType(d, Preferences).txtRemoteServer.Text = "http://changed"
                                                      CType(d, Preferences).chkShowProject.Checked = False
                                                      UI.Click(d, "Cancel")
                                                  End Sub, Sub() frm.PHPSettingsToolstripMenuitem1.PerformClick())
                   Assert.IsType(Of Preferences)(dialog)
                   Assert.Equal(before, UI.Settings.REMOTE_SERVER)
                   Assert.True(UI.Settings.ShowProject)
                   Assert.True(frm.Dockabletoolbar1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheAssemblysTitleAndVersion()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   Dim version As String = Nothing
                   Dim about As Form = UI.Answer(Sub(d)
                                                     version = CType(d, AboutBox1).LabelVersion.Text
                                                     UI.Click(d, "OK")
                                                 End Sub, Sub() frm.AboutToolStripMenuItem.PerformClick())
                   Assert.Equal("About PHPDuke", about.Text)
                   ' The dialog's label is read inside the handler, before it closes, and must
                   ' match the version of the assembly that holds MainFrm.
                   Assert.Equal("Version " & GetType(MainFrm).Assembly.GetName.Version.ToString, version)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpFiles_OpenWithTheSystemsOpener_AndAMissingOneDoesNothing()
        Dim folder As String = UI.NewFolder()
        Dim opened As String = Path.Combine(folder, "opened")
        Dim opener As String = Path.Combine(folder, "xdg-open")
        ' A fake xdg-open appends each argument it gets to the "opened" file; putting its folder
        ' first on PATH makes it the opener the program finds.
        File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$1"" >> " & opened & vbLf)
        Process.Start("chmod", "+x " & opener).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim help As String = Path.Combine(folder, "php.html")
        File.WriteAllText(help, "<p>help</p>")
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   UI.Settings.PHPHELP_PATH = help
                   ' The HTML help path points to a file that does not exist, and it is clicked
                   ' first, so a second line would show it had been opened too.
                   UI.Settings.HTMLHELP_PATH = Path.Combine(folder, "missing.html")
                   frm.HTMLHelpToolStripMenuItem.PerformClick()
                   frm.PHPHelpToolStripMenuItem.PerformClick()
                   UI.WaitFor(Function() File.Exists(opened))
                   ' The file exists as soon as the shell opens it, so the pause lets the write
                   ' finish and any later call arrive before the content is compared.
                   Threading.Thread.Sleep(200)
                   Assert.Equal(help, File.ReadAllText(opened).Trim)
               End Sub)
    End Sub
    <Fact>
    Public Sub ASaveOfOneSetting_KeepsTheOthersAtTheirDefaultsAfterARestart()
        UI.Run(Sub()
                   ' As at a first start: no settings file yet.
                   Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
                   For Each config As String In Directory.GetFiles(folder, "user.config", SearchOption.AllDirectories)
                       File.Delete(config)
                   Next
                   UI.Settings.Reload()
                   ' Closing the project saves the settings, which must write exactly one new
                   ' user.config, as Single checks.
                   UI.Main.CloseProjectToolStripMenuItem.PerformClick()
                   Dim saved As String = Directory.GetFiles(folder, "user.config", SearchOption.AllDirectories).Single()
                   ' Each setting element gives its name attribute and value element, so the
                   ' defaults can be read straight from the saved XML.
                   Dim values = XDocument.Load(saved).Descendants("setting").ToDictionary(Function(x) x.Attribute("name").Value, Function(x) x.Element("value").Value)
                   Assert.Equal("*.php", values("DEFAULT_FILTER"))
                   Assert.Equal("White", values("Backcolor"))
                   Assert.Equal("True", values("Linenumbers"))
               End Sub)
    End Sub
End Class
