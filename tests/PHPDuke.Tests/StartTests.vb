''' <summary>
''' The program's start, and how it shows errors.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The data checked here comes from a database built fresh, because UI.Run deletes PHPDuke.db
    ''' on first use. FuncList is filled by a background worker, and UI.Main waits until it is not
    ''' empty.
    ''' </summary>
    <Fact>
    Public Sub Start_MakesMainFrmAsTheApplicationDoes_AndLoadsTagsAndSnippets()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   Assert.Same(frm, Global.PHPDuke.My.MyProject.Forms.MainFrm)
                   Assert.Contains("<HR />", frm.HtmlToolbar1.lstCustomTags.Items.Cast(Of String))
                   Assert.Contains("hello", frm.lstSnippets.Items.Cast(Of String))
                   Assert.Equal("Ready", frm.tlstpMessages.Text)
                   Assert.True(comFun.FuncList.ContainsKey("strlen"))
               End Sub)
    End Sub

    ''' <summary>
    ''' DE must show the exception's message in a message box. The test reads that text with
    ''' MessageOf and closes the box with OK.
    ''' </summary>
    <Fact>
    Public Sub DE_ShowsTheErrorToTheUser()
        UI.Run(Sub()
                   Dim text As String = Nothing
                   UI.Answer(Sub(box)
                                 text = UI.MessageOf(box)
                                 UI.Click(box, "OK")
                             End Sub, Sub() comFun.DE(New IO.IOException("disk full")))
                   Assert.Equal("disk full", text)
               End Sub)
    End Sub
    <Fact>
    Public Sub AnUnhandledException_ShowsItsDialog_ContinueGoesOn_ExitEnds()
        UI.Run(Sub()
                   Dim app As Global.PHPDuke.My.MyApplication = Global.PHPDuke.My.MyProject.Application
                   Dim shown As String = Nothing
                   Dim dialog As Form = UI.Answer(Sub(d)
                                                      shown = CType(d, UnhandledException).TextBox1.Text
                                                      UI.Click(d, "Continue")
                                                  End Sub, Sub() Application.OnThreadException(New InvalidOperationException("lost the tree")))
                   Assert.IsType(Of UnhandledException)(dialog)
                   Assert.StartsWith("System.InvalidOperationException: lost the tree", shown)
                   Assert.True(UI.Main.Visible)

                   ' The args start with ExitApplication set to False. The handler is private, so
                   ' reflection calls it with the application as sender. Choosing "Exit
                   ' application" must set the flag to True.
                   Dim args As New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(False, New Exception("again"))
                   Dim handler As Reflection.MethodInfo = app.GetType().GetMethod("MyApplication_UnhandledException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   UI.Answer(Sub(d) UI.Click(d, "Exit application"), Sub() handler.Invoke(app, New Object() {app, args}))
                   Assert.True(args.ExitApplication)
               End Sub)
    End Sub
    <Fact>
    Public Sub ThePanels_MinimiseToTheirBarAndMaximiseBack_TheirSplittersFollow()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   ' Each dockable panel is paired with the splitter beside it.
                   For Each pair In {Tuple.Create(frm.Dockabletoolbar1, frm.Splitter1), Tuple.Create(frm.Dockabletoolbar2, frm.Splitter2)}
                       Dim panel As Dockabletoolbar = pair.Item1
                       Dim width As Integer = panel.Width
                       ' The first toggle shrinks the panel below 30 pixels and hides its content
                       ' and splitter. The second toggle restores the exact earlier width and
                       ' shows both again.
                       panel.butToggle.PerformClick()
                       Assert.True(panel.Width < 30)
                       Assert.False(panel.InnerControl.Visible)
                       Assert.False(pair.Item2.Visible)
                       panel.butToggle.PerformClick()
                       Assert.Equal(width, panel.Width)
                       Assert.True(panel.InnerControl.Visible)
                       Assert.True(pair.Item2.Visible)
                   Next
               End Sub)
    End Sub
End Class
