' A dialog that adds or edits a named snippet, stored as a TEMPLATES row with LANGUAGE 'ANY'. The
' name-taking constructor switches to edit mode, keeps the original name and loads the stored
' body. OK then updates the row found by that old name, or inserts a new row. Both paths format
' quote-doubled text into the shared SQCMD, close SQCN afterwards and have MainFrm reload its
' templates.
Imports Finisar.SQLite

Public Class Snippet
    ''' <summary>
    ''' Set only by the name-taking constructor, so a dialog built with New() always inserts.
    ''' </summary>
    Private formodify As Boolean
    Private OLDNAME As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            If txtName.Text.Trim = "" Then
                MsgBox("Specify a snippet name", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If formodify = True Then

                ' The row is matched on the old name, so changing txtName renames the existing
                ' snippet instead of adding another.
                SQCMD.CommandText = "UPDATE TEMPLATES SET VALUE='{0}',NAME='{1}' WHERE NAME='{2}' AND   LANGUAGE='ANY'"
                ConnectionOpen()

                ' Quotes in the name and the body are doubled for SQL.
                SQCMD.CommandText = String.Format(SQCMD.CommandText, sciSnippet.Text.Trim().Replace("'", "''"), txtName.Text.Replace("'", "''"), OLDNAME.Replace("'", "''"))
                SQCMD.Connection = SQCN
                SQCMD.ExecuteNonQuery()
                SQCN.Close()
                MainFrm.ReadTemplates()
            Else
                ConnectionOpen()
                SQCMD.CommandText = "INSERT INTO TEMPLATES(NAME,VALUE,LANGUAGE) VALUES('{0}','{1}','{2}')"

                SQCMD.CommandText = String.Format(SQCMD.CommandText, txtName.Text.Trim.Replace("'", "''"), sciSnippet.Text.Trim().Replace("'", "''"), "ANY")
                SQCMD.Connection = SQCN
                SQCMD.ExecuteNonQuery()
                SQCN.Close()
                txtName.Clear()
                MainFrm.ReadTemplates()
            End If

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' The success paths close the shared connection only after executing, so a failure
            ' part-way would otherwise leave it open.
            SQCN.Close()
            DE(ex)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Public Sub New(ByVal name As String)
        InitializeComponent()
        Try


            formodify = True
            OLDNAME = name
            txtName.Text = name

            ConnectionOpen()
            SQCMD.CommandText = "SELECT VALUE FROM TEMPLATES WHERE NAME='{0}' AND LANGUAGE='ANY'"

            SQCMD.CommandText = String.Format(SQCMD.CommandText, name.Replace("'", "''"))
            Dim DR As SQLiteDataReader = SQCMD.ExecuteReader()
            ' If no row matches, the editor keeps its empty text, and saving still runs the
            ' UPDATE, which then changes nothing.
            If DR.Read Then
                sciSnippet.Text = DR.Item(0).ToString
            End If
            DR.Close()
            DR.Dispose()
            SQCN.Close()
        Catch ex As Exception
            DE(ex)
            Me.Close()
        End Try
    End Sub
End Class
