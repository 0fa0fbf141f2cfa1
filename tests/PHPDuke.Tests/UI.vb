Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tests' bodies on one UI thread, where the program's default forms live, and answers
''' the dialogs that the program opens.
''' </summary>
Friend Module UI
    Private marshal As Control
    ' The tests' folders, removed when they are done.
    Private ReadOnly TestRoot As String = Path.Combine(Path.GetTempPath(), "phpduke-tests-" & Process.GetCurrentProcess.Id)
    Private ReadOnly started As New ManualResetEvent(False)

    ''' <summary>
    ''' Runs body on the UI thread; a failure in it is the test's failure.
    ''' </summary>
    Friend Sub Run(ByVal body As Action)
        SyncLock started
            If marshal Is Nothing Then
                ' The program's data beside it starts fresh: the database is made again from PHPDuke.sql.
                For Each name As String In {"PHPDuke.db", "Accounts.xml", "ftp.log"}
                    File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name))
                Next
                Dim ui As New Thread(Sub()
                                         marshal = New Control
                                         marshal.CreateControl()
                                         started.Set()
                                         Application.Run()
                                     End Sub)
                ui.IsBackground = True
                ui.SetApartmentState(ApartmentState.STA)
                ui.Start()
                started.WaitOne()
                ' When the tests are done, the forms go and the UI thread ends before the runner unloads them.
                AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                     marshal.Invoke(Sub()
                                                                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                                                                            f.Dispose()
                                                                                        Next
                                                                                        Application.ExitThread()
                                                                                    End Sub)
                                                                     ui.Join(5000)
                                                                     If Directory.Exists(TestRoot) Then Directory.Delete(TestRoot, True)
                                                                 End Sub
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        marshal.Invoke(Sub()
                           Try
                               body()
                           Catch ex As Exception
                               failure = ex
                           End Try
                       End Sub)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' The main form as the program makes it (My.Forms' default instance), shown and loaded, with
    ''' the built-in functions read by its background worker.
    ''' </summary>
    Friend Function Main() As MainFrm
        Dim frm As MainFrm = Global.PHPDuke.My.MyProject.Forms.MainFrm
        If Not frm.Visible Then frm.Show()
        WaitFor(Function() comFun.FuncList.Count > 0)
        Return frm
    End Function

    ''' <summary>
    ''' The editor of the selected tab.
    ''' </summary>
    Friend Function Editor() As sciHighlighter
        Return CType(Main.tabCRight.SelectedTab.Controls(0), sciHighlighter)
    End Function

    ''' <summary>
    ''' Closes every tab without asking, so that a test leaves none open.
    ''' </summary>
    Friend Sub CloseTabs()
        For Each page As TabPage In Main.tabCRight.TabPages
            CType(page.Controls(0), sciHighlighter).Modified = False
        Next
        Main.tabCRight.TabPages.Clear()
    End Sub

    ''' <summary>
    ''' Pumps messages until condition holds; fails after ten seconds.
    ''' </summary>
    Friend Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(10)
        Do Until condition()
            If Now > limit Then Throw New TimeoutException("The condition did not come true.")
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Runs body, and hands the first form that opens meanwhile to answer, which must close it
    ''' when it is modal. Returns that form, or Nothing when none opened.
    ''' </summary>
    Friend Function Answer(ByVal answerer As Action(Of Form), ByVal body As Action) As Form
        Dim opened As Form = Nothing
        Dim timer As Windows.Forms.Timer = AnswerNext(Sub(f)
                                                          opened = f
                                                          answerer(f)
                                                      End Sub)
        body()
        If opened Is Nothing Then
            Dim limit As Date = Now.AddSeconds(2)
            Do While opened Is Nothing AndAlso Now < limit
                Application.DoEvents()
                Thread.Sleep(20)
            Loop
        End If
        timer.Dispose()
        Return opened
    End Function

    ''' <summary>
    ''' Hands the first form that opens from now on, once the current handler has returned, to
    ''' answer, which must close it when it is modal. Returns the timer that watches for it.
    ''' </summary>
    Friend Function AnswerNext(ByVal answerer As Action(Of Form)) As Windows.Forms.Timer
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Visible AndAlso Not before.Contains(f) Then
                                           timer.Dispose()
                                           answerer(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' Clicks the button of a form whose text, without its access key, is text.
    ''' </summary>
    Friend Sub Click(ByVal parent As Control, ByVal text As String)
        Dim button As Button = Find(Of Button)(parent, Function(b) b.Text.Replace("&", "") = text)
        If button Is Nothing Then Throw New InvalidOperationException("No button " & text & " on " & parent.Text)
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' The first control of a kind under parent that matches.
    ''' </summary>
    Friend Function Find(Of T As Control)(ByVal parent As Control, ByVal match As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            Dim hit As T = TryCast(c, T)
            If hit IsNot Nothing AndAlso match(hit) Then Return hit
            hit = Find(Of T)(c, match)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The text of a message box, read from Mono's message box form.
    ''' </summary>
    Friend Function MessageOf(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>
    ''' Answers a file dialog with a path and its Open or Save button.
    ''' </summary>
    Friend Sub ChooseFile(ByVal dialog As Form, ByVal filename As String)
        Find(Of ComboBox)(dialog, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = filename
        Dim button As Button = Find(Of Button)(dialog, Function(b) b.Text.Replace("&", "") = "Save" OrElse b.Text.Replace("&", "") = "Open")
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' A new empty folder for a test.
    ''' </summary>
    Friend Function NewFolder() As String
        Dim folder As String = Path.Combine(TestRoot, Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function
    ''' <summary>
    ''' The program's settings.
    ''' </summary>
    Friend Function Settings() As Global.PHPDuke.My.MySettings
        Return Global.PHPDuke.My.MySettings.Default
    End Function

    ''' <summary>
    ''' Presses a key in a control, as the keyboard does.
    ''' </summary>
    Friend Sub Press(ByVal target As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Double-clicks a control, as the mouse does.
    ''' </summary>
    Friend Sub DoubleClick(ByVal target As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub
End Module
