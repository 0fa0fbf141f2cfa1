''' <summary>
''' Shows and edits the settings that the program reads. OK saves them and applies them to the
''' main window; Cancel changes nothing.
''' </summary>
Public Class Preferences

    Private Sub Preferences_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        butBackcolor.BackColor = My.Settings.Backcolor
        butFont.Font = My.Settings.Font
        ' The label joins the font's name with its size in points, for example "Courier New,
        ' 10pt". A fractional size keeps its decimals, as in "10.5pt".
        butFont.Text = My.Settings.Font.Name & ", " & My.Settings.Font.SizeInPoints & "pt"
        chkLinenumbers.Checked = My.Settings.Linenumbers
        chkShowProject.Checked = My.Settings.ShowProject
        chkShowFTP.Checked = My.Settings.ShowFTP
        txtPHPExe.Text = My.Settings.PHPEXE_PATH
        txtPHPHelp.Text = My.Settings.PHPHELP_PATH
        txtHTMLHelp.Text = My.Settings.HTMLHELP_PATH
        txtLocalHost.Text = My.Settings.LOCAL_HOST
        txtRemoteServer.Text = My.Settings.REMOTE_SERVER
        txtLocalPath.Text = My.Settings.LOCAL_PATH
        txtDefaultFilter.Text = My.Settings.DEFAULT_FILTER
    End Sub

    ''' <summary>
    ''' Runs when the window opens. It copies each setting into its control, and OK_Button_Click
    ''' copies the same thirteen back in the same order. A setting added to one list therefore has
    ''' to be added to the other. The colour and font buttons show their own BackColor and Font, so
    ''' the buttons themselves hold the choice until OK.
    ''' </summary>
    Private Sub butBackcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackcolor.Click
        Dim cdlg As New ColorDialog
        cdlg.Color = butBackcolor.BackColor
        ' Cancel leaves the button's colour as it was, so the stored setting stays unchanged
        ' unless OK is pressed later.
        If cdlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then butBackcolor.BackColor = cdlg.Color
    End Sub

    Private Sub butFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFont.Click
        Dim fdlg As New FontDialog
        fdlg.Font = butFont.Font
        ' The label is built the same way as in Preferences_Load, so the label matches whether the
        ' font comes from the settings or from the dialog.
        If fdlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        butFont.Font = fdlg.Font
        butFont.Text = fdlg.Font.Name & ", " & fdlg.Font.SizeInPoints & "pt"
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.Backcolor = butBackcolor.BackColor
        My.Settings.Font = butFont.Font
        My.Settings.Linenumbers = chkLinenumbers.Checked
        My.Settings.ShowProject = chkShowProject.Checked
        My.Settings.ShowFTP = chkShowFTP.Checked
        My.Settings.PHPEXE_PATH = txtPHPExe.Text
        My.Settings.PHPHELP_PATH = txtPHPHelp.Text
        My.Settings.HTMLHELP_PATH = txtHTMLHelp.Text
        My.Settings.LOCAL_HOST = txtLocalHost.Text
        My.Settings.REMOTE_SERVER = txtRemoteServer.Text
        My.Settings.LOCAL_PATH = txtLocalPath.Text
        My.Settings.DEFAULT_FILTER = txtDefaultFilter.Text
        ' The controls' values are written and saved before MainFrm.ResetStyles is called. Saving
        ' raises SettingsSaving in Settings.vb, which sets every value again before the write.
        My.Settings.Save()
        MainFrm.ResetStyles()
        ' Setting DialogResult lets the code that called ShowDialog tell OK apart from Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
