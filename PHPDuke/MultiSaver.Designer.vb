<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiSaver
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblFullfilename = New System.Windows.Forms.Label
        Me.lblSave = New System.Windows.Forms.Label
        Me.butCancel = New System.Windows.Forms.Button
        Me.butNo = New System.Windows.Forms.Button
        Me.butYes = New System.Windows.Forms.Button
        Me.lstSavefiles = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Image = My.Resources.Resources.savemulti
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(502, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Save selected files"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFullfilename
        '
        Me.lblFullfilename.AutoSize = True
        Me.lblFullfilename.Location = New System.Drawing.Point(15, 297)
        Me.lblFullfilename.Name = "lblFullfilename"
        Me.lblFullfilename.Size = New System.Drawing.Size(0, 13)
        Me.lblFullfilename.TabIndex = 6
        '
        'lblSave
        '
        Me.lblSave.AutoSize = True
        Me.lblSave.Location = New System.Drawing.Point(12, 53)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(96, 13)
        Me.lblSave.TabIndex = 1
        Me.lblSave.Text = "&Save selected files"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Location = New System.Drawing.Point(516, 171)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(75, 23)
        Me.butCancel.TabIndex = 5
        Me.butCancel.Text = "&Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butNo
        '
        Me.butNo.Location = New System.Drawing.Point(516, 142)
        Me.butNo.Name = "butNo"
        Me.butNo.Size = New System.Drawing.Size(75, 23)
        Me.butNo.TabIndex = 4
        Me.butNo.Text = "&No"
        Me.butNo.UseVisualStyleBackColor = True
        '
        'butYes
        '
        Me.butYes.Location = New System.Drawing.Point(516, 113)
        Me.butYes.Name = "butYes"
        Me.butYes.Size = New System.Drawing.Size(75, 23)
        Me.butYes.TabIndex = 3
        Me.butYes.Text = "&Yes"
        Me.butYes.UseVisualStyleBackColor = True
        '
        'lstSavefiles
        '
        Me.lstSavefiles.FormattingEnabled = True
        Me.lstSavefiles.Location = New System.Drawing.Point(12, 69)
        Me.lstSavefiles.Name = "lstSavefiles"
        Me.lstSavefiles.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstSavefiles.Size = New System.Drawing.Size(498, 225)
        Me.lstSavefiles.TabIndex = 2
        '
        'MultiSaver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(603, 315)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblFullfilename)
        Me.Controls.Add(Me.lblSave)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butNo)
        Me.Controls.Add(Me.butYes)
        Me.Controls.Add(Me.lstSavefiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MultiSaver"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MultiSaver"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFullfilename As System.Windows.Forms.Label
    Friend WithEvents lblSave As System.Windows.Forms.Label
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butNo As System.Windows.Forms.Button
    Friend WithEvents butYes As System.Windows.Forms.Button
    Friend WithEvents lstSavefiles As System.Windows.Forms.ListBox
End Class
