' Handles the snippet list and the HTML toolbar of the main form, and writes into the editor
' control of the selected right-hand tab. Snippet rows are read from and deleted in the TEMPLATES
' table, using only rows whose LANGUAGE is 'ANY'. Each handler opens the shared comFun connection,
' runs one command and closes it again.
Option Explicit On
Imports ScintillaNet
Imports Finisar.SQLite
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

#Region " Snippets "
    Private Sub DeleteSnippetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSnippetToolStripMenuItem.Click
        If lstSnippets.SelectedItem Is Nothing Then Exit Sub
        If MsgBox("Do you really want to delete the snippet", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Try
            ' The snippet name is placed into this template below, with each single quote doubled
            ' so that names containing apostrophes still match.
            comFun.SQCMD.CommandText = "DELETE FROM TEMPLATES WHERE NAME='{0}' AND  LANGUAGE='ANY'"
            comFun.ConnectionOpen()
            comFun.SQCMD.CommandText = String.Format(comFun.SQCMD.CommandText, lstSnippets.SelectedItem.ToString().Replace("'", "''"))
            comFun.SQCMD.Connection = comFun.SQCN
            comFun.SQCMD.ExecuteNonQuery()
            comFun.SQCN.Close()
            ' The list is refreshed through ReadTemplates only after the connection has been
            ' closed.
            ReadTemplates()
        Catch ex As Exception
            ' The connection is also closed on failure before the error is passed to comFun.DE.
            comFun.SQCN.Close()
            comFun.DE(ex)
        End Try
    End Sub

    Private Sub AddNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewToolStripMenuItem.Click
        ' The Snippet dialog inserts the row and reads the list again.
        Dim snp As New Snippet
        snp.ShowDialog(Me)
    End Sub

    Private Sub EditSnippetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSnippetToolStripMenuItem.Click
        If lstSnippets.SelectedItem Is Nothing Then Exit Sub
        Dim snp As New Snippet(lstSnippets.SelectedItem.ToString())
        snp.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Inserts the selected snippet at the caret of the current editor.
    ''' </summary>
    Private Sub lstSnippets_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSnippets.DoubleClick
        ' Both a selected snippet and an open tab are required, and the tab's first control is
        ' assumed to be a sciHighlighter.
        If lstSnippets.SelectedItem Is Nothing OrElse tabCRight.SelectedTab Is Nothing Then Exit Sub
        Try
            Dim cmd As New Finisar.SQLite.SQLiteCommand
            comFun.ConnectionOpen()
            cmd.Connection = comFun.SQCN
            cmd.CommandText = "SELECT VALUE FROM TEMPLATES WHERE NAME=@NAME AND LANGUAGE='ANY'"
            cmd.Parameters.AddWithValue("@NAME", lstSnippets.SelectedItem.ToString())
            Dim value As Object = cmd.ExecuteScalar()
            cmd.Dispose()
            comFun.SQCN.Close()
            ' ExecuteScalar gives Nothing when no row matches, and in that case nothing is
            ' inserted.
            If value IsNot Nothing Then CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).InsertText(value.ToString())
        Catch ex As Exception
            comFun.DE(ex)
        End Try
    End Sub
#End Region

#Region "HTML-Toolbar"
    ''' <summary>
    ''' The tag arrives as "open|close". For example, "&lt;b&gt;|&lt;/b&gt;" with "x" selected gives
    ''' "&lt;b&gt;x&lt;/b&gt;", and the caret then moves back by the four characters of
    ''' "&lt;/b&gt;". Input with no "|", or with a leading "|", goes to the else branch and replaces
    ''' the selection with the first part only.
    ''' </summary>
    Private Sub HtmlToolbar1_HTMLTagsSent(ByVal tag As String) Handles HtmlToolbar1.HTMLTagsSent
        If tabCRight.SelectedTab Is Nothing Then Exit Sub
        Dim iPos As Integer = tag.IndexOf("|"), sTemp As String
        Dim sTag() As String = tag.Split("|"c)
        sTemp = CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).Selection.Text

        If iPos > 0 Then
            If sTemp = "" Then
                CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).InsertText(sTag(0) & sTag(1))
            Else
                CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).Selection.Clear()
                CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).Selection.Text = sTag(0) & sTemp & sTag(1)
            End If
            CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).CurrentPos -= sTag(1).Length
        Else
            CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).Selection.Text = sTag(0)
        End If
        ' Gives keyboard focus back to the editor after the toolbar click.
        CType(tabCRight.SelectedTab.Controls.Item(0), sciHighlighter).Focus()
    End Sub
#End Region

End Class
