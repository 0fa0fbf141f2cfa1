Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' The FTP Directories panel: it lists the initial directory of the chosen account, keeps a
''' local working directory and uploads its files there. The outcome of every FTP command goes
''' into its log, which WriteFTPLog appends to comFun.LOGFILE_PATH.
''' </summary>
Friend Class FTPLister

    ''' <summary>
    ''' The local directory whose files are uploaded. It starts at the LOCAL_PATH setting.
    ''' </summary>
    Friend LOCAL_PRES_WORK_DIR As String

    Private ReadOnly accountsData As New Accounts
    Private account As Accounts.AccountListRow
    Private ReadOnly log As New StringBuilder

    Public Sub New()
        InitializeComponent()
        LOCAL_PRES_WORK_DIR = My.Settings.LOCAL_PATH
        lblLocal.Text = LOCAL_PRES_WORK_DIR
    End Sub

    ''' <summary>
    ''' Fills the account list from the file that FTPAccounts saves.
    ''' </summary>
    Friend Sub LoadAccounts()
        accountsData.Clear()
        If File.Exists(comFun.ACCOUNTS_PATH) Then accountsData.ReadXml(comFun.ACCOUNTS_PATH)
        account = Nothing
        lstRemote.Items.Clear()
        cboAccounts.Items.Clear()
        For Each row As Accounts.AccountListRow In accountsData.AccountList
            cboAccounts.Items.Add(row.Accountname)
        Next
    End Sub

    ''' <summary>
    ''' The address of a file in the account's initial directory, or of the directory itself.
    ''' </summary>
    Private Function RemoteUri(ByVal filename As String) As Uri
        Dim folder As String = If(account.IsInitialDirectoryNull, "", account.InitialDirectory.Trim("/"c))
        If folder <> "" Then folder &= "/"
        Return New Uri("ftp://" & account.Host & ":" & If(account.IsPortNull, 21, account.Port) & "/" & folder & filename)
    End Function

    ''' <summary>
    ''' A request with the account's user and password, passive mode and transfer type.
    ''' </summary>
    Private Function Request(ByVal address As Uri, ByVal method As String) As FtpWebRequest
        Dim req As FtpWebRequest = CType(WebRequest.Create(address), FtpWebRequest)
        req.Method = method
        req.Credentials = New NetworkCredential(If(account.IsUsernameNull, "anonymous", account.Username), If(account.IsPasswordNull, "", account.Password))
        req.UsePassive = account.IsPassiveModeNull OrElse account.PassiveMode
        req.UseBinary = account.IsBinaryTransferNull OrElse account.BinaryTransfer
        req.KeepAlive = False
        Return req
    End Function

    ''' <summary>
    ''' Sends a request, and writes its outcome in the log. A failure is shown to the user, and
    ''' Nothing is returned.
    ''' </summary>
    Private Function Send(ByVal req As FtpWebRequest, Optional ByVal upload() As Byte = Nothing) As String
        Dim answer As String = Nothing, outcome As String
        Try
            If upload IsNot Nothing Then
                Using stream As Stream = req.GetRequestStream()
                    stream.Write(upload, 0, upload.Length)
                End Using
            End If
            Using resp As FtpWebResponse = CType(req.GetResponse(), FtpWebResponse)
                Using reader As New StreamReader(resp.GetResponseStream())
                    answer = reader.ReadToEnd()
                End Using
                outcome = resp.StatusDescription.Trim
            End Using
        Catch ex As Exception
            outcome = ex.Message
            comFun.DE(ex)
        End Try
        log.AppendLine(Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & req.Method & " " & req.RequestUri.ToString & " " & outcome)
        Return answer
    End Function

    ''' <summary>
    ''' Lists the account's initial directory.
    ''' </summary>
    Private Sub ListRemote()
        Dim listing As String = Send(Request(RemoteUri(""), WebRequestMethods.Ftp.ListDirectory))
        lstRemote.Items.Clear()
        If listing Is Nothing Then Exit Sub
        For Each name As String In listing.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            lstRemote.Items.Add(name)
        Next
    End Sub

    ''' <summary>
    ''' Uploads a file of the local working directory into the listed directory, and lists it again.
    ''' </summary>
    Friend Sub UploadFile(ByVal filename As String)
        If account Is Nothing Then
            MsgBox("Connect to an FTP account first", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim data() As Byte = File.ReadAllBytes(Path.Combine(LOCAL_PRES_WORK_DIR, filename))
        If Send(Request(RemoteUri(filename), WebRequestMethods.Ftp.UploadFile), data) IsNot Nothing Then ListRemote()
    End Sub

    ''' <summary>
    ''' Appends the log to the log file, and empties it.
    ''' </summary>
    Friend Sub WriteFTPLog()
        File.AppendAllText(comFun.LOGFILE_PATH, log.ToString)
        log.Length = 0
    End Sub

    Private Sub butConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butConnect.Click
        If cboAccounts.SelectedIndex < 0 Then Exit Sub
        account = accountsData.AccountList(cboAccounts.SelectedIndex)
        ListRemote()
    End Sub

    Private Sub butLocal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLocal.Click
        Dim fbd As New FolderBrowserDialog
        fbd.SelectedPath = LOCAL_PRES_WORK_DIR
        If fbd.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        LOCAL_PRES_WORK_DIR = fbd.SelectedPath
        lblLocal.Text = LOCAL_PRES_WORK_DIR
        My.Settings.LOCAL_PATH = LOCAL_PRES_WORK_DIR
        My.Settings.Save()
    End Sub
End Class
