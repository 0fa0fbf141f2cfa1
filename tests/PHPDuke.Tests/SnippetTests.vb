''' <summary>
''' Snippets in the list and the database, and the HTML toolbar's tags.
''' </summary>
Public Class SnippetTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so every test ends on
    ''' the UI thread with all editor tabs closed. CloseTabs clears each editor's Modified flag
    ''' first, so no save prompt can block the close.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Run(AddressOf UI.CloseTabs)
    End Sub

    ''' <summary>
    ''' Gives the snippet list box's items as strings. Each Assert enumerates them at the moment it
    ''' runs, so it sees the list as it is at that point.
    ''' </summary>
    Private Function Snippets() As IEnumerable(Of String)
        Return UI.Main.lstSnippets.Items.Cast(Of String)
    End Function

    <Fact>
    Public Sub ASnippetWithQuotes_IsAddedEditedRenamedInsertedAndDeleted()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   ' Answer starts watching for new forms before the menu click. The Snippet
                   ' dialog that the click opens is then filled in and closed by the answerer. The
                   ' quotes and backticks check that such text is stored and shown back unchanged.
                   UI.Answer(Sub(d)
                                 Dim snp As Snippet = CType(d, Snippet)
                                 snp.txtName.Text = "greet"
                                 snp.sciSnippet.Text = "echo 'hi', `date`;"
                                 UI.Click(d, "OK")
                             End Sub, Sub() frm.AddNewToolStripMenuItem.PerformClick())
                   Assert.Contains("greet", Snippets)

                   ' Edit works on the selected entry. The dialog must show the code exactly as it
                   ' was saved.
                   frm.lstSnippets.SelectedItem = "greet"
                   Dim shown As String = Nothing
                   UI.Answer(Sub(d)
                                 Dim snp As Snippet = CType(d, Snippet)
                                 shown = snp.sciSnippet.Text
                                 ' The two asserts below show that renaming to greet2 replaces the
                                 ' entry rather than adding a second one.
                                 snp.txtName.Text = "greet2"
                                 snp.sciSnippet.Text = "echo 'hello';"
                                 UI.Click(d, "OK")
                             End Sub, Sub() frm.EditSnippetToolStripMenuItem.PerformClick())
                   Assert.Equal("echo 'hi', `date`;", shown)
                   Assert.Contains("greet2", Snippets)
                   Assert.DoesNotContain("greet", Snippets)

                   ' A new PHP tab is opened, and UI.Editor now returns its editor.
                   frm.PHPToolStripMenuItem2.PerformClick()
                   UI.Editor.InsertText("<?php  ?>")
                   ' "<?php " is six characters, so position 6 lies between the two spaces. The
                   ' snippet is inserted there, giving "<?php echo 'hello'; ?>".
                   UI.Editor.CurrentPos = 6
                   frm.lstSnippets.SelectedItem = "greet2"
                   UI.DoubleClick(frm.lstSnippets)
                   Assert.Equal("<?php echo 'hello'; ?>", UI.Editor.Text)

                   ' Delete asks for confirmation, and the answer Yes lets it remove the entry.
                   UI.Answer(Sub(d) UI.Click(d, "Yes"), Sub() frm.DeleteSnippetToolStripMenuItem.PerformClick())
                   Assert.DoesNotContain("greet2", Snippets)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditSnippet_WithAnEmptyName_IsRefusedAndStaysOpen()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   ' "hello" is present from the program's start, as StartTests also checks.
                   frm.lstSnippets.SelectedItem = "hello"
                   Dim refusal As String = Nothing
                   UI.Answer(Sub(d)
                                 Dim snp As Snippet = CType(d, Snippet)
                                 ' A name of one space must count as empty. Clicking OK opens a
                                 ' message box, which a nested Answer closes while capturing its
                                 ' text. The Snippet dialog stays visible until Cancel closes it.
                                 snp.txtName.Text = " "
                                 refusal = UI.MessageOf(UI.Answer(Sub(box) UI.Click(box, "OK"), Sub() UI.Click(d, "OK")))
                                 Assert.True(snp.Visible)
                                 UI.Click(d, "Cancel")
                             End Sub, Sub() frm.EditSnippetToolStripMenuItem.PerformClick())
                   Assert.Equal("Specify a snippet name", refusal)
                   Assert.Contains("hello", Snippets)
               End Sub)
    End Sub

    <Fact>
    Public Sub TagButtons_WrapTheSelection_OrGoAtTheCaretAroundIt()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   frm.HTMLToolStripMenuItem2.PerformClick()
                   frm.tabCLeft.SelectedTab = frm.TabPage2
                   Dim editor As sciHighlighter = UI.Editor
                   editor.InsertText("say word now")
                   ' "word" starts at offset 4 and has four characters. With it selected, Bold
                   ' wraps exactly that word.
                   editor.Select(4, 4)
                   frm.HtmlToolbar1.butBold.PerformClick()
                   Assert.Equal("say <B>word</B> now", editor.Text)
                   ' With nothing selected, Italic puts the pair at the caret. The caret is left
                   ' between the tags, after the three characters of "<I>", so CurrentPos is 3.
                   editor.CurrentPos = 0
                   frm.HtmlToolbar1.butItalic.PerformClick()
                   Assert.Equal("<I></I>say <B>word</B> now", editor.Text)
                   Assert.Equal(3, editor.CurrentPos)

                   ' Each pair closes what it opens, and an empty element takes one marker.
                   Dim inserted = Function(button As Button) As String
                                      ' Each button starts from an empty editor. Carriage returns
                                      ' are dropped so that the expected strings can use LF alone.
                                      editor.Text = ""
                                      button.PerformClick()
                                      Return editor.Text.Replace(vbCr, "")
                                  End Function
                   Assert.Equal("<UL>" & vbLf & "<LI>" & vbLf & vbLf & "</LI>" & vbLf & "</UL>", inserted(frm.HtmlToolbar1.butUL))
                   Assert.Equal("<OL>" & vbLf & "<LI>" & vbLf & vbLf & "</LI>" & vbLf & "</OL>", inserted(frm.HtmlToolbar1.butOL))
                   Assert.Equal("<BUTTON></BUTTON>", inserted(frm.HtmlToolbar1.butButton))
                   Assert.Equal("<FRAME NAME="""" SRC="""" />", inserted(frm.HtmlToolbar1.butFrame))
               End Sub)
    End Sub

    <Fact>
    Public Sub ACustomTagWithAQuote_IsAddedInsertedAndDeleted()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   Dim bar As HTMLToolbar = frm.HtmlToolbar1
                   frm.tabCLeft.SelectedTab = frm.TabPage2
                   ' The doubled apostrophe must survive storage literally. The '|' does not
                   ' appear in the inserted text, as the assert after the double-click shows.
                   Dim tag As String = "<A TITLE='it''s'>|</A>"
                   bar.txtCustom.Text = tag
                   bar.butAdd.PerformClick()
                   ' Reloading the list makes the Contains check test what was stored, not only
                   ' the list box.
                   bar.LoadTags()
                   Assert.Contains(tag, bar.lstCustomTags.Items.Cast(Of String))

                   frm.HTMLToolStripMenuItem2.PerformClick()
                   bar.lstCustomTags.SelectedItem = tag
                   UI.DoubleClick(bar.lstCustomTags)
                   Assert.Equal("<A TITLE='it''s'></A>", UI.Editor.Text)

                   ' Delete acts on the tag still selected in the list.
                   bar.butDelete.PerformClick()
                   bar.LoadTags()
                   Assert.DoesNotContain(tag, bar.lstCustomTags.Items.Cast(Of String))
               End Sub)
    End Sub
End Class
