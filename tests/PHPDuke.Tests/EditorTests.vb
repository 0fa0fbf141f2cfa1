Imports System.IO

''' <summary>
''' Editor tabs: new, open, save, close, exit, edit, print and function help.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' Each test leaves no tab open.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new EditorTests for each test and disposes it afterwards, so this runs
        ' once after every test.
        UI.Run(AddressOf UI.CloseTabs)
    End Sub

    <Fact>
    Public Sub New_FromEachMenu_MakesANumberedTabForItsLanguage()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   ' There are eight menu items. By the expected list, they make php, html, css,
                   ' php, html, css, php and html tabs in that order.
                   For Each item As ToolStripMenuItem In {frm.PHPToolStripMenuItem2, frm.HTMLToolStripMenuItem2, frm.CSSToolStripMenuItem, frm.PHPToolStripMenuItem, frm.HTMLToolStripMenuItem, frm.OtherToolStripMenuItem, frm.PHPToolStripMenuItem1, frm.HTMLToolStripMenuItem1}
                       item.PerformClick()
                   Next
                   Dim languages = frm.tabCRight.TabPages.Cast(Of TabPage).Select(Function(p) CType(p.Controls(0), sciHighlighter).ConfigurationManager.Language)
                   Assert.Equal({"php", "html", "css", "php", "html", "css", "php", "html"}, languages)
                   ' Untitled numbers run on across all menus, not per language. If the first tab
                   ' is Untitled3.php, the eighth must be Untitled10.html, since 3 + 7 = 10.
                   Dim first As Integer = CInt(frm.tabCRight.TabPages(0).Text.Replace("Untitled", "").Replace(".php", ""))
                   Assert.Equal("Untitled" & (first + 7) & ".html", frm.tabCRight.TabPages(7).Text)
                   Assert.Same(frm.ctxMain, UI.Editor.ContextMenuStrip)
                   Assert.True(frm.SaveToolStripMenuItem.Enabled AndAlso frm.butFind.Enabled AndAlso frm.PrintToolStripMenuItem.Enabled AndAlso frm.butRun.Enabled)
                   ' The window's title is "PHPDuke - " followed by the selected tab's text.
                   Assert.Equal("PHPDuke - " & frm.tabCRight.SelectedTab.Text, frm.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Open_ReadsTheChosenFileOnce_AndSaveAsWritesWhereTheDialogSays()
        Dim folder As String = UI.NewFolder()
        Dim source As String = Path.Combine(folder, "page.html")
        File.WriteAllText(source, "<p>hi</p>")
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   Dim dialog As Form = UI.Answer(Sub(d) UI.ChooseFile(d, source), Sub() frm.OpenToolStripMenuItem.PerformClick())
                   ' A non-null dialog shows that Open did show a dialog for the file to be
                   ' chosen.
                   Assert.NotNull(dialog)
                   Assert.Equal("page.html", frm.tabCRight.SelectedTab.Text)
                   ' The tab's Tag holds the file's full path, and the later asserts show Save As
                   ' moves both the Tag and the tab's text to the new file.
                   Assert.Equal(source, frm.tabCRight.SelectedTab.Tag)
                   Assert.Equal("<p>hi</p>", UI.Editor.Text)
                   Assert.Equal("html", UI.Editor.ConfigurationManager.Language)
                   ' Opening a path that is already open still leaves one tab.
                   frm.OpenThisFile(source)
                   Assert.Equal(1, frm.tabCRight.TabCount)

                   Dim copy As String = Path.Combine(folder, "copy.html")
                   UI.Answer(Sub(d) UI.ChooseFile(d, copy), Sub() frm.SaveasToolStripMenuItem.PerformClick())
                   Assert.Equal("<p>hi</p>", File.ReadAllText(copy))
                   Assert.Equal("copy.html", frm.tabCRight.SelectedTab.Text)
                   Assert.Equal(copy, frm.tabCRight.SelectedTab.Tag)
               End Sub)
    End Sub

    <Fact>
    Public Sub Typing_MarksTheTabModified_AndSaveToItsPathMarksItSaved()
        Dim filename As String = Path.Combine(UI.NewFolder(), "a.php")
        File.WriteAllText(filename, "<?php ")
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.OpenThisFile(filename)
                   Assert.Equal(0, frm.tabCRight.SelectedTab.ImageIndex)
                   ' Position 6 is just after the six characters "<?php ", so the insert gives
                   ' "<?php echo 1;". ImageIndex 0 marks the tab as saved and 1 as modified.
                   UI.Editor.CurrentPos = 6
                   UI.Editor.InsertText("echo 1;")
                   Assert.Equal(1, frm.tabCRight.SelectedTab.ImageIndex)
                   Assert.Equal(Windows.Forms.DialogResult.OK, frm.SaveFile(False))
                   Assert.Equal("<?php echo 1;", File.ReadAllText(filename))
                   Assert.Equal(0, frm.tabCRight.SelectedTab.ImageIndex)
                   Assert.False(UI.Editor.Modified)
               End Sub)
    End Sub

    <Fact>
    Public Sub Close_AsksAboutModifiedTabs_CancelKeepsNoDiscardsYesSaves()
        Dim filename As String = Path.Combine(UI.NewFolder(), "b.php")
        File.WriteAllText(filename, "")
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.OpenThisFile(filename)
                   UI.Editor.InsertText("x")
                   ' Cancel in the dialog that closing a modified tab shows keeps the tab open.
                   UI.Answer(Sub(d) UI.Click(d, "Cancel"), Sub() frm.CloseToolStripMenuItem.PerformClick())
                   Assert.Equal(1, frm.tabCRight.TabCount)

                   Dim listed As String = Nothing
                   UI.Answer(Sub(d)
                                 Dim saver As MultiSaver = CType(d, MultiSaver)
                                 ' The list of files to save shows the full path. With it
                                 ' selected, Yes writes the editor's text "x" to the file and then
                                 ' closes the tab.
                                 listed = saver.lstSavefiles.Items(0)
                                 saver.lstSavefiles.SelectedIndex = 0
                                 UI.Click(d, "Yes")
                             End Sub, Sub() frm.CloseToolStripMenuItem.PerformClick())
                   Assert.Equal(filename, listed)
                   Assert.Equal("x", File.ReadAllText(filename))
                   Assert.Equal(0, frm.tabCRight.TabCount)

                   frm.PHPToolStripMenuItem2.PerformClick()
                   frm.HTMLToolStripMenuItem2.PerformClick()
                   UI.Editor.InsertText("lost")
                   frm.tabCRight.SelectedIndex = 0
                   ' Tab 0 is the untouched php tab, and the modified html tab is the other one.
                   ' Answering No to Close all but this discards the html tab without saving.
                   UI.Answer(Sub(d) UI.Click(d, "No"), Sub() frm.CloseAllButThisToolStripMenuItem.PerformClick())
                   Assert.Equal(1, frm.tabCRight.TabCount)
                   Assert.EndsWith(".php", frm.tabCRight.SelectedTab.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheLastTab_DisablesWhatNeedsATab()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.CSSToolStripMenuItem.PerformClick()
                   frm.PHPToolStripMenuItem2.PerformClick()
                   ' Closing one of two tabs keeps Save as enabled. Only closing the last tab
                   ' disables it and the other controls checked below.
                   frm.CloseToolStripMenuItem.PerformClick()
                   Assert.True(frm.SaveasToolStripMenuItem.Enabled)
                   frm.CloseAllToolStripMenuItem.PerformClick()
                   Assert.Equal(0, frm.tabCRight.TabCount)
                   Assert.False(frm.SaveToolStripMenuItem.Enabled OrElse frm.SaveasToolStripMenuItem.Enabled OrElse frm.butSave.Enabled OrElse frm.butFind.Enabled OrElse frm.PrintPreviewToolStripMenuItem.Enabled OrElse frm.RunAsIsToolStripMenuItem.Enabled OrElse frm.butRunExternal.Enabled)
                   Assert.Equal("PHPDuke", frm.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_WithAModifiedTab_CancelInTheListOrTheSaveDialogKeepsTheWindowOpen()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.PHPToolStripMenuItem2.PerformClick()
                   UI.Editor.InsertText("unsaved")
                   ' A modified tab makes Exit show a MultiSaver. Cancel there leaves the window
                   ' visible and the tab open.
                   Dim dialog As Form = UI.Answer(Sub(d) UI.Click(d, "Cancel"), Sub() frm.ExitToolStripMenuItem.PerformClick())
                   Assert.IsType(Of MultiSaver)(dialog)
                   Assert.True(frm.Visible)
                   Assert.Equal(1, frm.tabCRight.TabCount)

                   Dim saveDialog As Form = Nothing
                   UI.Answer(Sub(d)
                                 CType(d, MultiSaver).lstSavefiles.SelectedIndex = 0
                                 ' The untitled tab has no path, so Yes with it selected leads to
                                 ' a second, save dialog. Cancelling that dialog must also keep
                                 ' the window and the tab.
                                 UI.AnswerNext(Sub(s)
                                                   saveDialog = s
                                                   UI.Click(s, "Cancel")
                                               End Sub)
                                 UI.Click(d, "Yes")
                             End Sub, Sub() frm.ExitToolStripMenuItem.PerformClick())
                   Assert.NotNull(saveDialog)
                   Assert.True(frm.Visible)
                   Assert.Equal(1, frm.tabCRight.TabCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub Edit_CutPasteUndoFindAndReplace_ActOnTheCurrentEditor()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.PHPToolStripMenuItem2.PerformClick()
                   Dim editor As sciHighlighter = UI.Editor
                   editor.InsertText("one two one")
                   ' In "one two one", offset 4 with length 4 is "two ". Cut leaves "one one".
                   ' Paste at the caret puts "two " back, and Undo removes it again.
                   editor.Select(4, 4)
                   ' Each click is made with the Edit menu open, as a user would do it. The test
                   ' checks that Cut is enabled once the menu is open.
                   frm.EditToolStripMenuItem.ShowDropDown()
                   Assert.True(frm.CutToolStripMenuItem.Enabled)
                   frm.CutToolStripMenuItem.PerformClick()
                   Assert.Equal("one one", editor.Text)
                   frm.EditToolStripMenuItem.HideDropDown()
                   frm.EditToolStripMenuItem.ShowDropDown()
                   frm.PasteToolStripMenuItem.PerformClick()
                   Assert.Equal("one two one", editor.Text)
                   frm.EditToolStripMenuItem.HideDropDown()
                   frm.EditToolStripMenuItem.ShowDropDown()
                   frm.UndoToolStripMenuItem.PerformClick()
                   Assert.Equal("one one", editor.Text)
                   frm.EditToolStripMenuItem.HideDropDown()

                   editor.Select(0, 0)
                   Dim finder As Form = UI.Answer(Sub(d)
                                                 End Sub, Sub() frm.butFind.PerformClick())
                   ' In find mode only the Find what box is visible. Starting with the caret at 0
                   ' in "one one", the first Find next selects offset 0 and the second selects
                   ' offset 4, each with length 3.
                   UI.Find(Of TextBox)(finder, Function(t) t.Visible).Text = "one"
                   UI.Click(finder, "Find next")
                   UI.Click(finder, "Find next")
                   Assert.Equal(4, editor.SelectionStart)
                   Assert.Equal(3, editor.SelectionLength)

                   frm.ReplaceToolStripMenuItem.PerformClick()
                   ' The replace box is the last TextBox in the window's controls. Replace all in
                   ' "one one" gives "1 1".
                   finder.Controls.OfType(Of TextBox).Last.Text = "1"
                   UI.Click(finder, "Replace all")
                   Assert.Equal("1 1", editor.Text)
                   finder.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreview_ShowsTheEditorsPages_AndPrintSendsThemToThePrinter()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.PHPToolStripMenuItem2.PerformClick()
                   UI.Editor.InsertText("<?php echo 'printed'; ?>")
                   ' The newest job number is read before printing. Cancelled page setup and
                   ' cancelled print dialogs must leave it unchanged, and only an OK print raises
                   ' it by one.
                   Dim job As Integer = NewestPrintJob()
                   Dim preview As Form = UI.Answer(Sub(d) d.Close(), Sub() frm.PrintPreviewToolStripMenuItem.PerformClick())
                   Assert.IsType(Of PrintPreviewDialog)(preview)
                   Assert.NotNull(UI.Answer(Sub(d) UI.Click(d, "Cancel"), Sub() frm.PageSetupToolStripMenuItem.PerformClick()))
                   Assert.NotNull(UI.Answer(Sub(d) UI.Click(d, "Cancel"), Sub() frm.PrintToolStripMenuItem.PerformClick()))
                   Assert.Equal(job, NewestPrintJob())
                   ' A print after a preview reaches the printer; a preview after a print does not.
                   Assert.NotNull(UI.Answer(Sub(d) UI.Click(d, "OK"), Sub() frm.PrintToolStripMenuItem.PerformClick()))
                   Assert.Equal(job + 1, NewestPrintJob())
                   Assert.IsType(Of PrintPreviewDialog)(UI.Answer(Sub(d) d.Close(), Sub() frm.PrintPreviewToolStripMenuItem.PerformClick()))
                   Assert.Equal(job + 1, NewestPrintJob())
               End Sub)
    End Sub

    ''' <summary>
    ''' The number of CUPS's newest job, done or not, or 0.
    ''' </summary>
    Private Shared Function NewestPrintJob() As Integer
        Using lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = lpstat.StandardOutput.ReadToEnd()
            lpstat.WaitForExit()
            ' Each output line starts with a job name such as "PDF-7". The number after its last
            ' "-" is taken, here 7, and the highest number wins. DefaultIfEmpty gives 0 when there
            ' are no jobs.
            Return output.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(line) CInt(line.Split(" "c)(0).Split("-"c).Last)).DefaultIfEmpty.Max
        End Using
    End Function

    <Fact>
    Public Sub Typing_OffersMatchingFunctions_AndShowsTheUsageAtTheCaret()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.PHPToolStripMenuItem2.PerformClick()
                   Dim editor As sciHighlighter = UI.Editor
                   ' The word at the caret is "str", which has at least two characters, so every
                   ' name beginning with "str" is offered. "substr" contains "str" but does not
                   ' begin with it, so it is left out.
                   editor.InsertText("$n = str")
                   Assert.True(editor.AutoComplete.IsActive)
                   Assert.Contains("strlen", editor.AutoComplete.List)
                   Assert.DoesNotContain("substr", editor.AutoComplete.List)
                   ' After "strlen(", the character before the caret is "(", so the word for
                   ' completion is empty and the list closes. WordAtCaret(True) would step over
                   ' the bracket and give "strlen".
                   editor.InsertText("len(")
                   Assert.False(editor.AutoComplete.IsActive)
                   Assert.StartsWith("int strlen(string $string)", frm.txtMethods.Text)
                   Assert.Contains("Returns the length", frm.txtMethods.Text)
               End Sub)
    End Sub
End Class
