''' <summary>
''' Asks which open files to save before closing. Yes copies the selected list entries into
''' Savefiles, while No and Cancel only set DialogResult. The caller reads DialogResult and then
''' Savefiles.
''' </summary>
Class MultiSaver
    Friend Savefiles As String()

    Private Sub butYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butYes.Click
        ' With nothing selected, the bound is -1, which gives an empty array rather than Nothing.
        ReDim Savefiles(lstSavefiles.SelectedItems.Count - 1)

        For i As Integer = 0 To lstSavefiles.SelectedItems.Count - 1
            Savefiles(i) = lstSavefiles.SelectedItems.Item(i).ToString
        Next

        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub butNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNo.Click
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lstSavefiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSavefiles.SelectedIndexChanged
        ' Shows the selected entry's text in the label.
        lblFullfilename.Text = lstSavefiles.SelectedItem
    End Sub
End Class
