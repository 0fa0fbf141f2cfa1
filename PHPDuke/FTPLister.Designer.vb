<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPLister
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.cboAccounts = New System.Windows.Forms.ComboBox
        Me.butConnect = New System.Windows.Forms.Button
        Me.lstRemote = New System.Windows.Forms.ListBox
        Me.lblLocal = New System.Windows.Forms.Label
        Me.butLocal = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cboAccounts
        '
        Me.cboAccounts.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccounts.Location = New System.Drawing.Point(0, 0)
        Me.cboAccounts.Name = "cboAccounts"
        Me.cboAccounts.Size = New System.Drawing.Size(150, 21)
        Me.cboAccounts.TabIndex = 0
        '
        'butConnect
        '
        Me.butConnect.Dock = System.Windows.Forms.DockStyle.Top
        Me.butConnect.Location = New System.Drawing.Point(0, 21)
        Me.butConnect.Name = "butConnect"
        Me.butConnect.Size = New System.Drawing.Size(150, 23)
        Me.butConnect.TabIndex = 1
        Me.butConnect.Text = "&Connect"
        '
        'lstRemote
        '
        Me.lstRemote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRemote.IntegralHeight = False
        Me.lstRemote.Location = New System.Drawing.Point(0, 44)
        Me.lstRemote.Name = "lstRemote"
        Me.lstRemote.Size = New System.Drawing.Size(150, 60)
        Me.lstRemote.TabIndex = 2
        '
        'lblLocal
        '
        Me.lblLocal.AutoEllipsis = True
        Me.lblLocal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLocal.Location = New System.Drawing.Point(0, 104)
        Me.lblLocal.Name = "lblLocal"
        Me.lblLocal.Size = New System.Drawing.Size(150, 23)
        Me.lblLocal.TabIndex = 3
        Me.lblLocal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butLocal
        '
        Me.butLocal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.butLocal.Location = New System.Drawing.Point(0, 127)
        Me.butLocal.Name = "butLocal"
        Me.butLocal.Size = New System.Drawing.Size(150, 23)
        Me.butLocal.TabIndex = 4
        Me.butLocal.Text = "&Local directory..."
        '
        'FTPLister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lstRemote)
        Me.Controls.Add(Me.lblLocal)
        Me.Controls.Add(Me.butLocal)
        Me.Controls.Add(Me.butConnect)
        Me.Controls.Add(Me.cboAccounts)
        Me.Name = "FTPLister"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents butConnect As System.Windows.Forms.Button
    Friend WithEvents lstRemote As System.Windows.Forms.ListBox
    Friend WithEvents lblLocal As System.Windows.Forms.Label
    Friend WithEvents butLocal As System.Windows.Forms.Button

End Class
