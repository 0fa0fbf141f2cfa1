Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A real FTP server on 127.0.0.1 for the tests: Debian's pyftpdlib, user duke, password secret.
''' </summary>
Public Class FtpServer
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own folder, which pyftpdlib serves as duke's home directory, so files
    ''' written here are what the FTP client lists and where uploads land.
    ''' </summary>
    Public ReadOnly Folder As String = UI.NewFolder()
    Public ReadOnly Port As Integer
    Private ReadOnly server As Process

    ''' <summary>
    ''' Finds a free port, starts pyftpdlib on it, and returns only once the server accepts
    ''' connections, or lets the connection error escape after about ten seconds so the fixture
    ''' fails.
    ''' </summary>
    Public Sub New()
        ' Binding to port 0 makes the OS choose a free loopback port, which is read back and then
        ' released for pyftpdlib to take.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        ' Standard error is redirected and then drained asynchronously on the next line, so the
        ' child never blocks on a full pipe; -w gives the user write access, which the upload test
        ' needs.
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & Port & " -d " & Folder & " -u duke -P secret -w") With {.UseShellExecute = False, .RedirectStandardError = True})
        server.BeginErrorReadLine()
        Dim limit As Date = Now.AddSeconds(10)
        ' Polls with a plain TCP connect every 100 ms until one succeeds.
        Do
            Try
                Using client As New TcpClient("127.0.0.1", Port)
                End Using
                Exit Do
            Catch ex As SocketException When Now < limit
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' The process is killed and awaited so its port and folder are no longer in use when the next
    ''' fixture starts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
    End Sub
End Class

''' <summary>
''' FTP accounts, the FTP panel's listing, uploading from the editor and the FTP log.
''' </summary>
Public Class FtpTests
    Implements IClassFixture(Of FtpServer)

    ''' <summary>
    ''' xUnit builds one FtpServer for all tests in this class and disposes it after the last one,
    ''' so every test talks to the same port and folder.
    ''' </summary>
    Private ReadOnly server As FtpServer

    Public Sub New(ByVal server As FtpServer)
        Me.server = server
    End Sub

    ''' <summary>
    ''' Saves one account in Settings > FTP Accounts, and chooses it in the FTP panel.
    ''' </summary>
    Private Sub SaveAccount(ByVal password As String)
        ' The first lambda handles the FTP Accounts dialog that the menu click opens and leaves it
        ' open; the returned form is then driven directly.
        Dim frm As MainFrm = UI.Main()
        Dim accounts As FTPAccounts = CType(UI.Answer(Sub(d)
                                                      End Sub, Sub() frm.FTPAccountsToolStripMenuItem.PerformClick()), FTPAccounts)
        ' Clearing first leaves exactly one account, so the combo box holds only "local", as the
        ' listing test asserts.
        accounts.AccountsData.AccountList.Clear()
        accounts.AccountsData.AccountList.AddAccountListRow("local", "127.0.0.1", server.Port, "duke", password, True, True, "/")
        UI.Click(accounts, "Save")
        UI.Click(accounts, "Close")
        ' Selecting the saved name is what the later Connect click uses.
        frm.FtpLister1.cboAccounts.SelectedItem = "local"
    End Sub

    Private Sub Connect(ByVal password As String)
        SaveAccount(password)
        UI.Main.FtpLister1.butConnect.PerformClick()
    End Sub

    <Fact>
    Public Sub AnAccount_IsSavedLoadedBack_AndItsDirectoryListed()
        ' Written before connecting, so the first directory listing must contain it.
        File.WriteAllText(Path.Combine(server.Folder, "there.php"), "")
        UI.Run(Sub()
                   Connect("secret")
                   Dim lister As FTPLister = UI.Main.FtpLister1
                   Assert.Equal({"local"}, lister.cboAccounts.Items.Cast(Of String))
                   Assert.Contains("there.php", lister.lstRemote.Items.Cast(Of String))
                   ' A fresh Accounts object read from the file on disk proves that the port and
                   ' passive mode were persisted and not just held in memory.
                   Dim again As New Global.PHPDuke.Accounts
                   again.ReadXml(comFun.ACCOUNTS_PATH)
                   Assert.Equal(server.Port, again.AccountList(0).Port)
                   Assert.True(again.AccountList(0).PassiveMode)
               End Sub)
    End Sub

    <Fact>
    Public Sub UploadThisFile_PutsTheTabsFileOnTheServer_OnlyFromTheWorkingDirectory()
        ' The working directory and the refused file live in separate new folders, so only one of
        ' the two uploads is allowed.
        Dim local As String = UI.NewFolder()
        Dim filename As String = Path.Combine(local, "up.php")
        File.WriteAllText(filename, "<?php echo 'up'; ?>")
        Dim elsewhere As String = Path.Combine(UI.NewFolder(), "other.php")
        File.WriteAllText(elsewhere, "")
        UI.Run(Sub()
                   Connect("secret")
                   Dim frm As MainFrm = UI.Main()
                   ' Uploading is tied to this directory; a tab whose file lies outside it is
                   ' refused with a message box.
                   frm.FtpLister1.LOCAL_PRES_WORK_DIR = local
                   frm.OpenThisFile(elsewhere)
                   Dim refusal As Form = UI.Answer(Sub(d) UI.Click(d, "OK"), Sub() frm.UploadThisFileToolStripMenuItem.PerformClick())
                   Assert.StartsWith("Change the local file directory", UI.MessageOf(refusal))
                   frm.OpenThisFile(filename)
                   frm.UploadThisFileToolStripMenuItem.PerformClick()
                   ' The content is checked in the server's own folder, proving the bytes
                   ' travelled over FTP, and the listing check then shows the panel refreshed
                   ' after the upload.
                   Assert.Equal("<?php echo 'up'; ?>", File.ReadAllText(Path.Combine(server.Folder, "up.php")))
                   Assert.Contains("up.php", frm.FtpLister1.lstRemote.Items.Cast(Of String))
                   ' Clears the tabs opened here so the next test starts with none.
                   frm.tabCRight.TabPages.Clear()
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPassword_ReachesTheUserAsAMessage_AndTheLogKeepsIt()
        UI.Run(Sub()
                   ' Set inside the dialog handler, because the message box is gone by the time
                   ' the click returns.
                   Dim message As String = Nothing
                   SaveAccount("wrong")
                   UI.Answer(Sub(d)
                                 message = UI.MessageOf(d)
                                 UI.Click(d, "OK")
                             End Sub, Sub() UI.Main.FtpLister1.butConnect.PerformClick())
                   ' 530 is the FTP reply for a failed login, so the server's reply reaches the
                   ' user unchanged, and no listing is loaded.
                   Assert.Contains("530", message)
                   Assert.Equal(0, UI.Main.FtpLister1.lstRemote.Items.Count)
                   ' The log is written on demand here, then read from disk to find both the
                   ' server URL and the same 530 reply.
                   UI.Main.FtpLister1.WriteFTPLog()
                   Dim log As String = File.ReadAllText(comFun.LOGFILE_PATH)
                   Assert.Contains("ftp://127.0.0.1:" & server.Port & "/", log)
                   Assert.Contains("530", log)
               End Sub)
    End Sub
    <Fact>
    Public Sub Exit_ClosesTheWindow_AndWritesTheSessionsFTPLog()
        UI.Run(Sub()
                   SaveAccount("secret")
                   ' Deleting the log first means the later assertion can only pass if this exit
                   ' wrote it.
                   File.Delete(comFun.LOGFILE_PATH)
                   ' A second main window, with lists of its own for its background worker to fill.
                   Dim details As Collection = comFun.FuncDetails, names As SortedList(Of String, String) = comFun.FuncList
                   comFun.FuncDetails = New Collection
                   comFun.FuncList = New SortedList(Of String, String)
                   Dim second As New MainFrm
                   Try
                       second.Show()
                       ' Waiting until the new list has entries lets the window finish its startup
                       ' work before it is connected and closed.
                       UI.WaitFor(Function() comFun.FuncList.Count > 0)
                       ' The account saved above is read by the new window, so it can select and
                       ' connect to it too.
                       second.FtpLister1.cboAccounts.SelectedItem = "local"
                       second.FtpLister1.butConnect.PerformClick()
                       ' An unchanged tab closes without a question, and the log is still written.
                       second.PHPToolStripMenuItem2.PerformClick()
                       second.ExitToolStripMenuItem.PerformClick()
                       ' IsDisposed shows that Exit really closed the form rather than hiding it.
                       Assert.True(second.IsDisposed)
                       Assert.Contains("ftp://127.0.0.1:" & server.Port & "/", File.ReadAllText(comFun.LOGFILE_PATH))
                   Finally
                       ' Restored in Finally so that other tests see the original lists even when
                       ' an assertion above fails.
                       comFun.FuncDetails = details
                       comFun.FuncList = names
                       ' Closing let the shared connection go, as the program's end does.
                       comFun.SQCN = New Finisar.SQLite.SQLiteConnection("Data Source=" & comFun.DB_PATH & ";Version=3;")
                       comFun.SQCMD = New Finisar.SQLite.SQLiteCommand
                   End Try
               End Sub)
    End Sub
End Class
