<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.lblBackcolor = New System.Windows.Forms.Label
        Me.butBackcolor = New System.Windows.Forms.Button
        Me.lblFont = New System.Windows.Forms.Label
        Me.butFont = New System.Windows.Forms.Button
        Me.chkLinenumbers = New System.Windows.Forms.CheckBox
        Me.chkShowProject = New System.Windows.Forms.CheckBox
        Me.chkShowFTP = New System.Windows.Forms.CheckBox
        Me.lblPHPExe = New System.Windows.Forms.Label
        Me.txtPHPExe = New System.Windows.Forms.TextBox
        Me.lblPHPHelp = New System.Windows.Forms.Label
        Me.txtPHPHelp = New System.Windows.Forms.TextBox
        Me.lblHTMLHelp = New System.Windows.Forms.Label
        Me.txtHTMLHelp = New System.Windows.Forms.TextBox
        Me.lblLocalHost = New System.Windows.Forms.Label
        Me.txtLocalHost = New System.Windows.Forms.TextBox
        Me.lblRemoteServer = New System.Windows.Forms.Label
        Me.txtRemoteServer = New System.Windows.Forms.TextBox
        Me.lblLocalPath = New System.Windows.Forms.Label
        Me.txtLocalPath = New System.Windows.Forms.TextBox
        Me.lblDefaultFilter = New System.Windows.Forms.Label
        Me.txtDefaultFilter = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 330)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'lblBackcolor
        '
        Me.lblBackcolor.AutoSize = True
        Me.lblBackcolor.Location = New System.Drawing.Point(12, 16)
        Me.lblBackcolor.Name = "lblBackcolor"
        Me.lblBackcolor.TabIndex = 1
        Me.lblBackcolor.Text = "&Back colour"
        '
        'butBackcolor
        '
        Me.butBackcolor.Location = New System.Drawing.Point(120, 12)
        Me.butBackcolor.Name = "butBackcolor"
        Me.butBackcolor.Size = New System.Drawing.Size(75, 23)
        Me.butBackcolor.TabIndex = 2
        '
        'lblFont
        '
        Me.lblFont.AutoSize = True
        Me.lblFont.Location = New System.Drawing.Point(12, 42)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.TabIndex = 3
        Me.lblFont.Text = "&Font"
        '
        'butFont
        '
        Me.butFont.Location = New System.Drawing.Point(120, 38)
        Me.butFont.Name = "butFont"
        Me.butFont.Size = New System.Drawing.Size(300, 23)
        Me.butFont.TabIndex = 4
        '
        'chkLinenumbers
        '
        Me.chkLinenumbers.Location = New System.Drawing.Point(12, 64)
        Me.chkLinenumbers.Name = "chkLinenumbers"
        Me.chkLinenumbers.Size = New System.Drawing.Size(300, 23)
        Me.chkLinenumbers.TabIndex = 5
        Me.chkLinenumbers.Text = "Show line &numbers"
        '
        'chkShowProject
        '
        Me.chkShowProject.Location = New System.Drawing.Point(12, 90)
        Me.chkShowProject.Name = "chkShowProject"
        Me.chkShowProject.Size = New System.Drawing.Size(300, 23)
        Me.chkShowProject.TabIndex = 6
        Me.chkShowProject.Text = "Show the &project panel"
        '
        'chkShowFTP
        '
        Me.chkShowFTP.Location = New System.Drawing.Point(12, 116)
        Me.chkShowFTP.Name = "chkShowFTP"
        Me.chkShowFTP.Size = New System.Drawing.Size(300, 23)
        Me.chkShowFTP.TabIndex = 7
        Me.chkShowFTP.Text = "Show the F&TP panel"
        '
        'lblPHPExe
        '
        Me.lblPHPExe.AutoSize = True
        Me.lblPHPExe.Location = New System.Drawing.Point(12, 146)
        Me.lblPHPExe.Name = "lblPHPExe"
        Me.lblPHPExe.TabIndex = 8
        Me.lblPHPExe.Text = "PHP &executable"
        '
        'txtPHPExe
        '
        Me.txtPHPExe.Location = New System.Drawing.Point(120, 142)
        Me.txtPHPExe.Name = "txtPHPExe"
        Me.txtPHPExe.Size = New System.Drawing.Size(300, 20)
        Me.txtPHPExe.TabIndex = 9
        '
        'lblPHPHelp
        '
        Me.lblPHPHelp.AutoSize = True
        Me.lblPHPHelp.Location = New System.Drawing.Point(12, 172)
        Me.lblPHPHelp.Name = "lblPHPHelp"
        Me.lblPHPHelp.TabIndex = 10
        Me.lblPHPHelp.Text = "PHP &help file"
        '
        'txtPHPHelp
        '
        Me.txtPHPHelp.Location = New System.Drawing.Point(120, 168)
        Me.txtPHPHelp.Name = "txtPHPHelp"
        Me.txtPHPHelp.Size = New System.Drawing.Size(300, 20)
        Me.txtPHPHelp.TabIndex = 11
        '
        'lblHTMLHelp
        '
        Me.lblHTMLHelp.AutoSize = True
        Me.lblHTMLHelp.Location = New System.Drawing.Point(12, 198)
        Me.lblHTMLHelp.Name = "lblHTMLHelp"
        Me.lblHTMLHelp.TabIndex = 12
        Me.lblHTMLHelp.Text = "HT&ML help file"
        '
        'txtHTMLHelp
        '
        Me.txtHTMLHelp.Location = New System.Drawing.Point(120, 194)
        Me.txtHTMLHelp.Name = "txtHTMLHelp"
        Me.txtHTMLHelp.Size = New System.Drawing.Size(300, 20)
        Me.txtHTMLHelp.TabIndex = 13
        '
        'lblLocalHost
        '
        Me.lblLocalHost.AutoSize = True
        Me.lblLocalHost.Location = New System.Drawing.Point(12, 224)
        Me.lblLocalHost.Name = "lblLocalHost"
        Me.lblLocalHost.TabIndex = 14
        Me.lblLocalHost.Text = "&Local host"
        '
        'txtLocalHost
        '
        Me.txtLocalHost.Location = New System.Drawing.Point(120, 220)
        Me.txtLocalHost.Name = "txtLocalHost"
        Me.txtLocalHost.Size = New System.Drawing.Size(300, 20)
        Me.txtLocalHost.TabIndex = 15
        '
        'lblRemoteServer
        '
        Me.lblRemoteServer.AutoSize = True
        Me.lblRemoteServer.Location = New System.Drawing.Point(12, 250)
        Me.lblRemoteServer.Name = "lblRemoteServer"
        Me.lblRemoteServer.TabIndex = 16
        Me.lblRemoteServer.Text = "&Remote server"
        '
        'txtRemoteServer
        '
        Me.txtRemoteServer.Location = New System.Drawing.Point(120, 246)
        Me.txtRemoteServer.Name = "txtRemoteServer"
        Me.txtRemoteServer.Size = New System.Drawing.Size(300, 20)
        Me.txtRemoteServer.TabIndex = 17
        '
        'lblLocalPath
        '
        Me.lblLocalPath.AutoSize = True
        Me.lblLocalPath.Location = New System.Drawing.Point(12, 276)
        Me.lblLocalPath.Name = "lblLocalPath"
        Me.lblLocalPath.TabIndex = 18
        Me.lblLocalPath.Text = "Local p&ath"
        '
        'txtLocalPath
        '
        Me.txtLocalPath.Location = New System.Drawing.Point(120, 272)
        Me.txtLocalPath.Name = "txtLocalPath"
        Me.txtLocalPath.Size = New System.Drawing.Size(300, 20)
        Me.txtLocalPath.TabIndex = 19
        '
        'lblDefaultFilter
        '
        Me.lblDefaultFilter.AutoSize = True
        Me.lblDefaultFilter.Location = New System.Drawing.Point(12, 302)
        Me.lblDefaultFilter.Name = "lblDefaultFilter"
        Me.lblDefaultFilter.TabIndex = 20
        Me.lblDefaultFilter.Text = "&Default filter"
        '
        'txtDefaultFilter
        '
        Me.txtDefaultFilter.Location = New System.Drawing.Point(120, 298)
        Me.txtDefaultFilter.Name = "txtDefaultFilter"
        Me.txtDefaultFilter.Size = New System.Drawing.Size(300, 20)
        Me.txtDefaultFilter.TabIndex = 21
        '
        'Preferences
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 371)
        Me.Controls.Add(Me.txtDefaultFilter)
        Me.Controls.Add(Me.lblDefaultFilter)
        Me.Controls.Add(Me.txtLocalPath)
        Me.Controls.Add(Me.lblLocalPath)
        Me.Controls.Add(Me.txtRemoteServer)
        Me.Controls.Add(Me.lblRemoteServer)
        Me.Controls.Add(Me.txtLocalHost)
        Me.Controls.Add(Me.lblLocalHost)
        Me.Controls.Add(Me.txtHTMLHelp)
        Me.Controls.Add(Me.lblHTMLHelp)
        Me.Controls.Add(Me.txtPHPHelp)
        Me.Controls.Add(Me.lblPHPHelp)
        Me.Controls.Add(Me.txtPHPExe)
        Me.Controls.Add(Me.lblPHPExe)
        Me.Controls.Add(Me.chkShowFTP)
        Me.Controls.Add(Me.chkShowProject)
        Me.Controls.Add(Me.chkLinenumbers)
        Me.Controls.Add(Me.butFont)
        Me.Controls.Add(Me.lblFont)
        Me.Controls.Add(Me.butBackcolor)
        Me.Controls.Add(Me.lblBackcolor)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblBackcolor As System.Windows.Forms.Label
    Friend WithEvents butBackcolor As System.Windows.Forms.Button
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents butFont As System.Windows.Forms.Button
    Friend WithEvents chkLinenumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowProject As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFTP As System.Windows.Forms.CheckBox
    Friend WithEvents lblPHPExe As System.Windows.Forms.Label
    Friend WithEvents txtPHPExe As System.Windows.Forms.TextBox
    Friend WithEvents lblPHPHelp As System.Windows.Forms.Label
    Friend WithEvents txtPHPHelp As System.Windows.Forms.TextBox
    Friend WithEvents lblHTMLHelp As System.Windows.Forms.Label
    Friend WithEvents txtHTMLHelp As System.Windows.Forms.TextBox
    Friend WithEvents lblLocalHost As System.Windows.Forms.Label
    Friend WithEvents txtLocalHost As System.Windows.Forms.TextBox
    Friend WithEvents lblRemoteServer As System.Windows.Forms.Label
    Friend WithEvents txtRemoteServer As System.Windows.Forms.TextBox
    Friend WithEvents lblLocalPath As System.Windows.Forms.Label
    Friend WithEvents txtLocalPath As System.Windows.Forms.TextBox
    Friend WithEvents lblDefaultFilter As System.Windows.Forms.Label
    Friend WithEvents txtDefaultFilter As System.Windows.Forms.TextBox

End Class
