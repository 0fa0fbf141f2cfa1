' Turns toolbar clicks into HTML snippets and raises HTMLTagsSent with the text for a host to
' insert. Built-in buttons carry their snippet in their Tag, while user-defined snippets live in
' the SQLite table HTMLTAGS and are shown in lstCustomTags. LoadTags fills that list, and the add
' and delete handlers keep the table and the list in step. Each database method calls
' ConnectionOpen, uses the shared SQCMD and SQCN, and then closes SQCN.
Option Explicit On
Option Strict On

Imports Finisar.SQLite

Friend Class HTMLToolbar
    Inherits System.Windows.Forms.UserControl

    Event HTMLTagsSent(ByVal tag As String)

    ''' <summary>
    ''' One handler serves every tag button, so a new button needs its snippet in Tag and its Click
    ''' added to this Handles list.
    ''' </summary>
    Private Sub butHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butHTML.Click, butBody.Click, butMeta.Click, butLink.Click, butFont.Click, butDiv.Click, butHref.Click, butTable.Click, butRow.Click, butCell.Click, butImage.Click, butLinebreak.Click, butNewPara.Click, butBold.Click, butItalic.Click, butUnderline.Click, butQuote.Click, butBGColor.Click, butColor.Click, butOL.Click, butUL.Click, butListItem.Click, butInput.Click, butButton.Click, butTextarea.Click, butScript.Click, butValign.Click, butAlign.Click, butWidth.Click, butHeight.Click, butClass.Click, butID.Click, butAlternate.Click, butDownloadNow.Click, butValue.Click, butForm.Click, butMousedown.Click, butKeydown.Click, butMouseUp.Click, butMouseClick.Click, butKeyup.Click, butKeypress.Click, butDoubleclick.Click, butMouseover.Click, butName.Click, butSelect.Click, butFrameset.Click, butFrame.Click, butNoFrames.Click, butH1.Click, butH2.Click, butH3.Click, butH4.Click, butRows.Click, butCols.Click, butCode.Click, butOption.Click, butLabel.Click
        Dim cdlg As ColorDialog, selectedColor As Color
        ' For the two colour buttons, the "|" in the Tag marks where the chosen colour goes.
        If CType(sender, Button).Name = "butBGColor" Or CType(sender, Button).Name = "butColor" Then
            cdlg = New ColorDialog
            With cdlg
                .Color = System.Drawing.Color.White
                If .ShowDialog() = DialogResult.OK Then
                    selectedColor = cdlg.Color
                    ' Builds #RRGGBB from two-digit hex parts; for example, R=10, G=255, B=0 gives
                    ' "0A", "FF" and "00", so the result is "#0AFF00".
                    RaiseEvent HTMLTagsSent(CType(sender, Button).Tag.ToString.Replace("|", "#" & Hex(selectedColor.R).PadLeft(2, "0"c) & Hex(selectedColor.G).PadLeft(2, "0"c) & Hex(selectedColor.B).PadLeft(2, "0"c)))
                    Exit Sub
                End If
            End With
        End If
        ' Also reached when the colour dialog is cancelled, in which case the "|" stays in the
        ' text. "LBR" in a Tag stands for a line break.
        RaiseEvent HTMLTagsSent(CType(sender, Button).Tag.ToString.Replace("LBR", vbCrLf))
    End Sub

    ''' <summary>
    ''' Clears the list first so repeated calls do not duplicate entries. Items come back sorted by
    ''' tag text.
    ''' </summary>
    Friend Sub LoadTags()
        Try
            lstCustomTags.Items.Clear()
            ConnectionOpen()
            SQCMD.CommandText = "SELECT TAG FROM HTMLTAGS ORDER BY TAG"
            SQCMD.Connection = SQCN
            Dim dr As SQLiteDataReader = SQCMD.ExecuteReader
            While dr.Read
                lstCustomTags.Items.Add(dr(0))
            End While
            dr.Close()
            dr.Dispose()
            SQCN.Close()
        Catch ex As Exception
            DE(ex)
        End Try
    End Sub

    Private Sub lstCustomTags_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCustomTags.DoubleClick
        If lstCustomTags.SelectedItem Is Nothing Then Exit Sub
        ' Custom tags use the same "LBR" convention as the button tags.
        RaiseEvent HTMLTagsSent(lstCustomTags.SelectedItem.ToString.Replace("LBR", vbCrLf))
    End Sub

    Private Sub butAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAdd.Click
        If txtCustom.Text.Trim = "" Then Exit Sub
        Try
            ConnectionOpen()
            SQCMD.CommandText = "INSERT INTO HTMLTAGS(TAG)VALUES('{0}')"
            ' Doubling single quotes keeps text such as O'Neil inside the SQL string literal.
            SQCMD.CommandText = String.Format(SQCMD.CommandText, txtCustom.Text.Replace("'", "''"))
            SQCMD.Connection = SQCN
            SQCMD.ExecuteNonQuery()
            lstCustomTags.Items.Add(txtCustom.Text)
            SQCN.Close()
        Catch ex As Exception
            DE(ex)
        End Try
    End Sub

    Private Sub butDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDelete.Click
        If lstCustomTags.SelectedItem Is Nothing Then Exit Sub
        Try
            ConnectionOpen()
            SQCMD.CommandText = "DELETE FROM HTMLTAGS WHERE TAG='{0}'"
            ' Matches on the tag text, so every row with that same text is deleted.
            SQCMD.CommandText = String.Format(SQCMD.CommandText, lstCustomTags.SelectedItem.ToString.Replace("'", "''"))
            SQCMD.Connection = SQCN
            SQCMD.ExecuteNonQuery()
            ' The list item is removed only after the delete runs without an exception.
            lstCustomTags.Items.RemoveAt(lstCustomTags.SelectedIndex)
            SQCN.Close()
        Catch ex As Exception
            DE(ex)
        End Try
    End Sub

End Class
