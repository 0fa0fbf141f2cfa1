Imports System.IO

''' <summary>
''' Edits the FTP accounts: name, host, port, user, password, binary transfer, passive mode and
''' initial directory. They are kept in comFun.ACCOUNTS_PATH, and the FTP panel reads them again
''' after a save.
''' </summary>
Public Class FTPAccounts

    Private Sub FTPAccounts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If File.Exists(comFun.ACCOUNTS_PATH) Then AccountsData.ReadXml(comFun.ACCOUNTS_PATH)
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub

    Private Sub butSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSave.Click
        Try
            dgvAccounts.EndEdit()
            BindingContext(AccountsData, "AccountList").EndCurrentEdit()
            ' A row without a name is no account: the grid's empty new row is not kept.
            For Each row As Accounts.AccountListRow In AccountsData.AccountList.Select("Accountname IS NULL")
                row.Delete()
            Next
            AccountsData.WriteXml(comFun.ACCOUNTS_PATH)
            MainFrm.FtpLister1.LoadAccounts()
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub
End Class
