<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HTMLToolbar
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
        Me.lstCustomTags = New System.Windows.Forms.ListBox
        Me.txtCustom = New System.Windows.Forms.TextBox
        Me.butMouseover = New System.Windows.Forms.Button
        Me.butDownloadNow = New System.Windows.Forms.Button
        Me.butDoubleclick = New System.Windows.Forms.Button
        Me.butHeight = New System.Windows.Forms.Button
        Me.butQuote = New System.Windows.Forms.Button
        Me.butKeypress = New System.Windows.Forms.Button
        Me.butAlternate = New System.Windows.Forms.Button
        Me.butKeyup = New System.Windows.Forms.Button
        Me.butID = New System.Windows.Forms.Button
        Me.butMouseClick = New System.Windows.Forms.Button
        Me.butMouseUp = New System.Windows.Forms.Button
        Me.butWidth = New System.Windows.Forms.Button
        Me.butAdd = New System.Windows.Forms.Button
        Me.butKeydown = New System.Windows.Forms.Button
        Me.butAlign = New System.Windows.Forms.Button
        Me.butH4 = New System.Windows.Forms.Button
        Me.butH3 = New System.Windows.Forms.Button
        Me.butH2 = New System.Windows.Forms.Button
        Me.butH1 = New System.Windows.Forms.Button
        Me.butCode = New System.Windows.Forms.Button
        Me.butCols = New System.Windows.Forms.Button
        Me.butRows = New System.Windows.Forms.Button
        Me.butName = New System.Windows.Forms.Button
        Me.butClass = New System.Windows.Forms.Button
        Me.butMousedown = New System.Windows.Forms.Button
        Me.butUnderline = New System.Windows.Forms.Button
        Me.butValign = New System.Windows.Forms.Button
        Me.butItalic = New System.Windows.Forms.Button
        Me.butBold = New System.Windows.Forms.Button
        Me.butLinebreak = New System.Windows.Forms.Button
        Me.butCell = New System.Windows.Forms.Button
        Me.butTable = New System.Windows.Forms.Button
        Me.butLink = New System.Windows.Forms.Button
        Me.butColor = New System.Windows.Forms.Button
        Me.butBGColor = New System.Windows.Forms.Button
        Me.butValue = New System.Windows.Forms.Button
        Me.butScript = New System.Windows.Forms.Button
        Me.butTextarea = New System.Windows.Forms.Button
        Me.butButton = New System.Windows.Forms.Button
        Me.butLabel = New System.Windows.Forms.Button
        Me.butOption = New System.Windows.Forms.Button
        Me.butNoFrames = New System.Windows.Forms.Button
        Me.butFrame = New System.Windows.Forms.Button
        Me.butFrameset = New System.Windows.Forms.Button
        Me.butSelect = New System.Windows.Forms.Button
        Me.butInput = New System.Windows.Forms.Button
        Me.butListItem = New System.Windows.Forms.Button
        Me.butUL = New System.Windows.Forms.Button
        Me.butOL = New System.Windows.Forms.Button
        Me.butNewPara = New System.Windows.Forms.Button
        Me.butHref = New System.Windows.Forms.Button
        Me.butForm = New System.Windows.Forms.Button
        Me.butImage = New System.Windows.Forms.Button
        Me.butBody = New System.Windows.Forms.Button
        Me.butRow = New System.Windows.Forms.Button
        Me.butDiv = New System.Windows.Forms.Button
        Me.butFont = New System.Windows.Forms.Button
        Me.butMeta = New System.Windows.Forms.Button
        Me.butHTML = New System.Windows.Forms.Button
        Me.butDelete = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstCustomTags
        '
        Me.lstCustomTags.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstCustomTags.FormattingEnabled = True
        Me.lstCustomTags.Location = New System.Drawing.Point(5, 425)
        Me.lstCustomTags.Name = "lstCustomTags"
        Me.lstCustomTags.Size = New System.Drawing.Size(96, 82)
        Me.lstCustomTags.TabIndex = 59
        '
        'txtCustom
        '
        Me.txtCustom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustom.Location = New System.Drawing.Point(5, 508)
        Me.txtCustom.Name = "txtCustom"
        Me.txtCustom.Size = New System.Drawing.Size(47, 20)
        Me.txtCustom.TabIndex = 60
        '
        'butMouseover
        '
        Me.butMouseover.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butMouseover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMouseover.Image = My.Resources.Resources.MOUSEOVER
        Me.butMouseover.Location = New System.Drawing.Point(5, 399)
        Me.butMouseover.Name = "butMouseover"
        Me.butMouseover.Size = New System.Drawing.Size(20, 20)
        Me.butMouseover.TabIndex = 55
        Me.butMouseover.Tag = " ONMOUSEOVER=""|"""
        Me.butMouseover.UseVisualStyleBackColor = False
        '
        'butDownloadNow
        '
        Me.butDownloadNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butDownloadNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butDownloadNow.Image = My.Resources.Resources.DOWNLOADNOW
        Me.butDownloadNow.Location = New System.Drawing.Point(82, 315)
        Me.butDownloadNow.Name = "butDownloadNow"
        Me.butDownloadNow.Size = New System.Drawing.Size(20, 20)
        Me.butDownloadNow.TabIndex = 42
        Me.butDownloadNow.Tag = "<A HREF=""|"">Download now</A>"
        Me.butDownloadNow.UseVisualStyleBackColor = False
        '
        'butDoubleclick
        '
        Me.butDoubleclick.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butDoubleclick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butDoubleclick.Image = My.Resources.Resources.DOUBLECLICK
        Me.butDoubleclick.Location = New System.Drawing.Point(82, 378)
        Me.butDoubleclick.Name = "butDoubleclick"
        Me.butDoubleclick.Size = New System.Drawing.Size(20, 20)
        Me.butDoubleclick.TabIndex = 54
        Me.butDoubleclick.Tag = " ONDBLCLICK=""|"""
        Me.butDoubleclick.UseVisualStyleBackColor = False
        '
        'butHeight
        '
        Me.butHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHeight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHeight.Image = My.Resources.Resources.HEIGHT
        Me.butHeight.Location = New System.Drawing.Point(82, 294)
        Me.butHeight.Name = "butHeight"
        Me.butHeight.Size = New System.Drawing.Size(20, 20)
        Me.butHeight.TabIndex = 38
        Me.butHeight.Tag = " HEIGHT=""|"""
        Me.butHeight.UseVisualStyleBackColor = False
        '
        'butQuote
        '
        Me.butQuote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butQuote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butQuote.Image = My.Resources.Resources.QUOTE
        Me.butQuote.Location = New System.Drawing.Point(56, 252)
        Me.butQuote.Name = "butQuote"
        Me.butQuote.Size = New System.Drawing.Size(20, 20)
        Me.butQuote.TabIndex = 29
        Me.butQuote.Tag = "<Q>|</Q>"
        Me.butQuote.UseVisualStyleBackColor = False
        '
        'butKeypress
        '
        Me.butKeypress.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butKeypress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butKeypress.Image = My.Resources.Resources.KEYUP
        Me.butKeypress.Location = New System.Drawing.Point(56, 399)
        Me.butKeypress.Name = "butKeypress"
        Me.butKeypress.Size = New System.Drawing.Size(20, 20)
        Me.butKeypress.TabIndex = 57
        Me.butKeypress.Tag = " ONKEYUP=""|"""
        Me.butKeypress.UseVisualStyleBackColor = False
        '
        'butAlternate
        '
        Me.butAlternate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAlternate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAlternate.Image = My.Resources.Resources.ALTERNATE
        Me.butAlternate.Location = New System.Drawing.Point(56, 315)
        Me.butAlternate.Name = "butAlternate"
        Me.butAlternate.Size = New System.Drawing.Size(20, 20)
        Me.butAlternate.TabIndex = 41
        Me.butAlternate.Tag = " ALT=""|"""
        Me.butAlternate.UseVisualStyleBackColor = False
        '
        'butKeyup
        '
        Me.butKeyup.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butKeyup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butKeyup.Image = My.Resources.Resources.KEYDOWN
        Me.butKeyup.Location = New System.Drawing.Point(31, 399)
        Me.butKeyup.Name = "butKeyup"
        Me.butKeyup.Size = New System.Drawing.Size(20, 20)
        Me.butKeyup.TabIndex = 56
        Me.butKeyup.Tag = " ONKEYDOWN=""|"""
        Me.butKeyup.UseVisualStyleBackColor = False
        '
        'butID
        '
        Me.butID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butID.Image = My.Resources.Resources.ID
        Me.butID.Location = New System.Drawing.Point(31, 315)
        Me.butID.Name = "butID"
        Me.butID.Size = New System.Drawing.Size(20, 20)
        Me.butID.TabIndex = 40
        Me.butID.Tag = " ID=""|"""
        Me.butID.UseVisualStyleBackColor = False
        '
        'butMouseClick
        '
        Me.butMouseClick.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butMouseClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMouseClick.Image = My.Resources.Resources.CLICK
        Me.butMouseClick.Location = New System.Drawing.Point(56, 378)
        Me.butMouseClick.Name = "butMouseClick"
        Me.butMouseClick.Size = New System.Drawing.Size(20, 20)
        Me.butMouseClick.TabIndex = 53
        Me.butMouseClick.Tag = " ONCLICK=""|"""
        Me.butMouseClick.UseVisualStyleBackColor = False
        '
        'butMouseUp
        '
        Me.butMouseUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butMouseUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMouseUp.Image = My.Resources.Resources.MOUSEUP
        Me.butMouseUp.Location = New System.Drawing.Point(31, 378)
        Me.butMouseUp.Name = "butMouseUp"
        Me.butMouseUp.Size = New System.Drawing.Size(20, 20)
        Me.butMouseUp.TabIndex = 52
        Me.butMouseUp.Tag = " ONMOUSEUP=""|"""
        Me.butMouseUp.UseVisualStyleBackColor = False
        '
        'butWidth
        '
        Me.butWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butWidth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butWidth.Image = My.Resources.Resources.WIDTH
        Me.butWidth.Location = New System.Drawing.Point(56, 294)
        Me.butWidth.Name = "butWidth"
        Me.butWidth.Size = New System.Drawing.Size(20, 20)
        Me.butWidth.TabIndex = 37
        Me.butWidth.Tag = " WIDTH=""|"""
        Me.butWidth.UseVisualStyleBackColor = False
        '
        'butAdd
        '
        Me.butAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAdd.BackColor = System.Drawing.Color.Transparent
        Me.butAdd.FlatAppearance.BorderSize = 0
        Me.butAdd.Image = My.Resources.Resources.additem
        Me.butAdd.Location = New System.Drawing.Point(54, 508)
        Me.butAdd.Name = "butAdd"
        Me.butAdd.Size = New System.Drawing.Size(20, 20)
        Me.butAdd.TabIndex = 61
        Me.butAdd.Tag = " ONKEYPRESS=""|"""
        Me.butAdd.UseVisualStyleBackColor = False
        '
        'butKeydown
        '
        Me.butKeydown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butKeydown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butKeydown.Image = My.Resources.Resources.KEYPRESS1
        Me.butKeydown.Location = New System.Drawing.Point(82, 399)
        Me.butKeydown.Name = "butKeydown"
        Me.butKeydown.Size = New System.Drawing.Size(20, 20)
        Me.butKeydown.TabIndex = 58
        Me.butKeydown.Tag = " ONKEYPRESS=""|"""
        Me.butKeydown.UseVisualStyleBackColor = False
        '
        'butAlign
        '
        Me.butAlign.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAlign.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAlign.Image = My.Resources.Resources.HALIGN
        Me.butAlign.Location = New System.Drawing.Point(31, 294)
        Me.butAlign.Name = "butAlign"
        Me.butAlign.Size = New System.Drawing.Size(20, 20)
        Me.butAlign.TabIndex = 36
        Me.butAlign.Tag = " ALIGN=""|"""
        Me.butAlign.UseVisualStyleBackColor = False
        '
        'butH4
        '
        Me.butH4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butH4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butH4.Image = My.Resources.Resources.H4
        Me.butH4.Location = New System.Drawing.Point(82, 357)
        Me.butH4.Name = "butH4"
        Me.butH4.Size = New System.Drawing.Size(20, 20)
        Me.butH4.TabIndex = 50
        Me.butH4.Tag = "<H4>|</H4>"
        Me.butH4.UseVisualStyleBackColor = False
        '
        'butH3
        '
        Me.butH3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butH3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butH3.Image = My.Resources.Resources.H3
        Me.butH3.Location = New System.Drawing.Point(56, 357)
        Me.butH3.Name = "butH3"
        Me.butH3.Size = New System.Drawing.Size(20, 20)
        Me.butH3.TabIndex = 49
        Me.butH3.Tag = "<H3>|</H3>"
        Me.butH3.UseVisualStyleBackColor = False
        '
        'butH2
        '
        Me.butH2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butH2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butH2.Image = My.Resources.Resources.H2
        Me.butH2.Location = New System.Drawing.Point(31, 357)
        Me.butH2.Name = "butH2"
        Me.butH2.Size = New System.Drawing.Size(20, 20)
        Me.butH2.TabIndex = 48
        Me.butH2.Tag = "<H2>|</H2>"
        Me.butH2.UseVisualStyleBackColor = False
        '
        'butH1
        '
        Me.butH1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butH1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butH1.Image = My.Resources.Resources.H1
        Me.butH1.Location = New System.Drawing.Point(5, 357)
        Me.butH1.Name = "butH1"
        Me.butH1.Size = New System.Drawing.Size(20, 20)
        Me.butH1.TabIndex = 47
        Me.butH1.Tag = "<H1>|</H1>"
        Me.butH1.UseVisualStyleBackColor = False
        '
        'butCode
        '
        Me.butCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCode.Image = My.Resources.Resources.CODE
        Me.butCode.Location = New System.Drawing.Point(82, 336)
        Me.butCode.Name = "butCode"
        Me.butCode.Size = New System.Drawing.Size(20, 20)
        Me.butCode.TabIndex = 46
        Me.butCode.Tag = "<CODE>LBR|LBR</CODE>"
        Me.butCode.UseVisualStyleBackColor = False
        '
        'butCols
        '
        Me.butCols.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCols.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCols.Image = My.Resources.Resources.COLS
        Me.butCols.Location = New System.Drawing.Point(56, 336)
        Me.butCols.Name = "butCols"
        Me.butCols.Size = New System.Drawing.Size(20, 20)
        Me.butCols.TabIndex = 45
        Me.butCols.Tag = " COLS=""|"""
        Me.butCols.UseVisualStyleBackColor = False
        '
        'butRows
        '
        Me.butRows.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butRows.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butRows.Image = My.Resources.Resources.ROWS
        Me.butRows.Location = New System.Drawing.Point(31, 336)
        Me.butRows.Name = "butRows"
        Me.butRows.Size = New System.Drawing.Size(20, 20)
        Me.butRows.TabIndex = 44
        Me.butRows.Tag = " ROWS=""|"""
        Me.butRows.UseVisualStyleBackColor = False
        '
        'butName
        '
        Me.butName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butName.Image = My.Resources.Resources.NAME
        Me.butName.Location = New System.Drawing.Point(5, 336)
        Me.butName.Name = "butName"
        Me.butName.Size = New System.Drawing.Size(20, 20)
        Me.butName.TabIndex = 43
        Me.butName.Tag = " NAME=""|"""
        Me.butName.UseVisualStyleBackColor = False
        '
        'butClass
        '
        Me.butClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClass.Image = My.Resources.Resources._CLASS
        Me.butClass.Location = New System.Drawing.Point(5, 315)
        Me.butClass.Name = "butClass"
        Me.butClass.Size = New System.Drawing.Size(20, 20)
        Me.butClass.TabIndex = 39
        Me.butClass.Tag = " CLASS=""|"""
        Me.butClass.UseVisualStyleBackColor = False
        '
        'butMousedown
        '
        Me.butMousedown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butMousedown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMousedown.Image = My.Resources.Resources.MOUSEDOWN
        Me.butMousedown.Location = New System.Drawing.Point(5, 378)
        Me.butMousedown.Name = "butMousedown"
        Me.butMousedown.Size = New System.Drawing.Size(20, 20)
        Me.butMousedown.TabIndex = 51
        Me.butMousedown.Tag = " ONMOUSEDOWN=""|"""
        Me.butMousedown.UseVisualStyleBackColor = False
        '
        'butUnderline
        '
        Me.butUnderline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butUnderline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butUnderline.Image = My.Resources.Resources.UNDERLINE
        Me.butUnderline.Location = New System.Drawing.Point(31, 252)
        Me.butUnderline.Name = "butUnderline"
        Me.butUnderline.Size = New System.Drawing.Size(20, 20)
        Me.butUnderline.TabIndex = 28
        Me.butUnderline.Tag = "<U>|</U>"
        Me.butUnderline.UseVisualStyleBackColor = False
        '
        'butValign
        '
        Me.butValign.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butValign.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butValign.Image = My.Resources.Resources.VALIGH
        Me.butValign.Location = New System.Drawing.Point(5, 294)
        Me.butValign.Name = "butValign"
        Me.butValign.Size = New System.Drawing.Size(20, 20)
        Me.butValign.TabIndex = 35
        Me.butValign.Tag = " VALIGN=""|"""
        Me.butValign.UseVisualStyleBackColor = False
        '
        'butItalic
        '
        Me.butItalic.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butItalic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butItalic.Image = My.Resources.Resources.ITALIC
        Me.butItalic.Location = New System.Drawing.Point(5, 252)
        Me.butItalic.Name = "butItalic"
        Me.butItalic.Size = New System.Drawing.Size(20, 20)
        Me.butItalic.TabIndex = 27
        Me.butItalic.Tag = "<I>|</I>"
        Me.butItalic.UseVisualStyleBackColor = False
        '
        'butBold
        '
        Me.butBold.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butBold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butBold.Image = My.Resources.Resources.BOLD1
        Me.butBold.Location = New System.Drawing.Point(82, 231)
        Me.butBold.Name = "butBold"
        Me.butBold.Size = New System.Drawing.Size(20, 20)
        Me.butBold.TabIndex = 26
        Me.butBold.Tag = "<B>|</B>"
        Me.butBold.UseVisualStyleBackColor = False
        '
        'butLinebreak
        '
        Me.butLinebreak.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butLinebreak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLinebreak.Image = My.Resources.Resources.LINEBREAK
        Me.butLinebreak.Location = New System.Drawing.Point(56, 231)
        Me.butLinebreak.Name = "butLinebreak"
        Me.butLinebreak.Size = New System.Drawing.Size(20, 20)
        Me.butLinebreak.TabIndex = 25
        Me.butLinebreak.Tag = "<BR />"
        Me.butLinebreak.UseVisualStyleBackColor = False
        '
        'butCell
        '
        Me.butCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butCell.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCell.Image = My.Resources.Resources.CELL
        Me.butCell.Location = New System.Drawing.Point(31, 231)
        Me.butCell.Name = "butCell"
        Me.butCell.Size = New System.Drawing.Size(20, 20)
        Me.butCell.TabIndex = 24
        Me.butCell.Tag = "<TD>LBR|LBR</TD>"
        Me.butCell.UseVisualStyleBackColor = False
        '
        'butTable
        '
        Me.butTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butTable.Image = My.Resources.Resources.TABLE
        Me.butTable.Location = New System.Drawing.Point(56, 63)
        Me.butTable.Name = "butTable"
        Me.butTable.Size = New System.Drawing.Size(46, 20)
        Me.butTable.TabIndex = 8
        Me.butTable.Tag = "<TABLE>LBR<TR>LBR<TD>LBR|LBR</TD>LBR</TR>LBR</TABLE>"
        Me.butTable.UseVisualStyleBackColor = False
        '
        'butLink
        '
        Me.butLink.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLink.Image = My.Resources.Resources.LINK
        Me.butLink.Location = New System.Drawing.Point(56, 21)
        Me.butLink.Name = "butLink"
        Me.butLink.Size = New System.Drawing.Size(46, 20)
        Me.butLink.TabIndex = 4
        Me.butLink.Tag = "<LINK REL=""STYLESHEET"" TYPE=""TEXT/CSS""  HREF=""|"" />"
        Me.butLink.UseVisualStyleBackColor = False
        '
        'butColor
        '
        Me.butColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butColor.Image = My.Resources.Resources.COLOR
        Me.butColor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butColor.Location = New System.Drawing.Point(56, 105)
        Me.butColor.Name = "butColor"
        Me.butColor.Size = New System.Drawing.Size(46, 20)
        Me.butColor.TabIndex = 12
        Me.butColor.Tag = "COLOR=""|"""
        Me.butColor.UseVisualStyleBackColor = False
        '
        'butBGColor
        '
        Me.butBGColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butBGColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butBGColor.Image = My.Resources.Resources.BGCOLOR1
        Me.butBGColor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butBGColor.Location = New System.Drawing.Point(5, 105)
        Me.butBGColor.Name = "butBGColor"
        Me.butBGColor.Size = New System.Drawing.Size(46, 20)
        Me.butBGColor.TabIndex = 11
        Me.butBGColor.Tag = "BGCOLOR=""|"""
        Me.butBGColor.UseVisualStyleBackColor = False
        '
        'butValue
        '
        Me.butValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butValue.Image = My.Resources.Resources.VALUE
        Me.butValue.Location = New System.Drawing.Point(82, 273)
        Me.butValue.Name = "butValue"
        Me.butValue.Size = New System.Drawing.Size(20, 20)
        Me.butValue.TabIndex = 34
        Me.butValue.Tag = " VALUE=""|"""
        Me.butValue.UseVisualStyleBackColor = False
        '
        'butScript
        '
        Me.butScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butScript.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butScript.Image = My.Resources.Resources.SCRIPT
        Me.butScript.Location = New System.Drawing.Point(5, 126)
        Me.butScript.Name = "butScript"
        Me.butScript.Size = New System.Drawing.Size(46, 20)
        Me.butScript.TabIndex = 13
        Me.butScript.Tag = "<!--LBR<SCRIPT type=""text/javascript"">LBR function |()LBR{LBR}LBR</SCRIPT>LBR-->"
        Me.butScript.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.butScript.UseVisualStyleBackColor = False
        '
        'butTextarea
        '
        Me.butTextarea.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butTextarea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butTextarea.Image = My.Resources.Resources.TEXTAREA
        Me.butTextarea.Location = New System.Drawing.Point(56, 147)
        Me.butTextarea.Name = "butTextarea"
        Me.butTextarea.Size = New System.Drawing.Size(46, 20)
        Me.butTextarea.TabIndex = 16
        Me.butTextarea.Tag = "<TEXTAREA COLS=""20"" ROWS=""3"">|</TEXTAREA>"
        Me.butTextarea.UseVisualStyleBackColor = False
        '
        'butButton
        '
        Me.butButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butButton.Image = My.Resources.Resources.BUTTON
        Me.butButton.Location = New System.Drawing.Point(56, 84)
        Me.butButton.Name = "butButton"
        Me.butButton.Size = New System.Drawing.Size(46, 20)
        Me.butButton.TabIndex = 10
        Me.butButton.Tag = "<BUTTON>|</BUTTON>"
        Me.butButton.UseVisualStyleBackColor = False
        '
        'butLabel
        '
        Me.butLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLabel.Image = My.Resources.Resources.NOFRAMES
        Me.butLabel.Location = New System.Drawing.Point(56, 210)
        Me.butLabel.Name = "butLabel"
        Me.butLabel.Size = New System.Drawing.Size(46, 20)
        Me.butLabel.TabIndex = 22
        Me.butLabel.Tag = "<LABEL>|</LABEL>"
        Me.butLabel.UseVisualStyleBackColor = False
        '
        'butOption
        '
        Me.butOption.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butOption.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butOption.Image = My.Resources.Resources._OPTION
        Me.butOption.Location = New System.Drawing.Point(5, 210)
        Me.butOption.Name = "butOption"
        Me.butOption.Size = New System.Drawing.Size(46, 20)
        Me.butOption.TabIndex = 21
        Me.butOption.Tag = "<OPTION>|</OPTION>"
        Me.butOption.UseVisualStyleBackColor = False
        '
        'butNoFrames
        '
        Me.butNoFrames.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butNoFrames.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butNoFrames.Image = My.Resources.Resources.NOFRAMES
        Me.butNoFrames.Location = New System.Drawing.Point(56, 189)
        Me.butNoFrames.Name = "butNoFrames"
        Me.butNoFrames.Size = New System.Drawing.Size(46, 20)
        Me.butNoFrames.TabIndex = 20
        Me.butNoFrames.Tag = "<NOFRAMES>LBR|LBR</NOFRAMES>"
        Me.butNoFrames.UseVisualStyleBackColor = False
        '
        'butFrame
        '
        Me.butFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butFrame.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butFrame.Image = My.Resources.Resources.FRAME
        Me.butFrame.Location = New System.Drawing.Point(5, 189)
        Me.butFrame.Name = "butFrame"
        Me.butFrame.Size = New System.Drawing.Size(46, 20)
        Me.butFrame.TabIndex = 19
        Me.butFrame.Tag = "<FRAME NAME="""" SRC=""|"" />"
        Me.butFrame.UseVisualStyleBackColor = False
        '
        'butFrameset
        '
        Me.butFrameset.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butFrameset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butFrameset.Image = My.Resources.Resources.FRAMESET
        Me.butFrameset.Location = New System.Drawing.Point(56, 168)
        Me.butFrameset.Name = "butFrameset"
        Me.butFrameset.Size = New System.Drawing.Size(46, 20)
        Me.butFrameset.TabIndex = 18
        Me.butFrameset.Tag = "<FRAMESET>LBR|LBR</FRAMESET>"
        Me.butFrameset.UseVisualStyleBackColor = False
        '
        'butSelect
        '
        Me.butSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSelect.Image = My.Resources.Resources._SELECT
        Me.butSelect.Location = New System.Drawing.Point(5, 168)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(46, 20)
        Me.butSelect.TabIndex = 17
        Me.butSelect.Tag = "<SELECT NAME="""">LBR<OPTION>|</OPTION>LBR</SELECT>"
        Me.butSelect.UseVisualStyleBackColor = False
        '
        'butInput
        '
        Me.butInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butInput.Image = My.Resources.Resources.INPUT
        Me.butInput.Location = New System.Drawing.Point(5, 147)
        Me.butInput.Name = "butInput"
        Me.butInput.Size = New System.Drawing.Size(46, 20)
        Me.butInput.TabIndex = 15
        Me.butInput.Tag = "<INPUT TYPE=""|"" NAME="""" />"
        Me.butInput.UseVisualStyleBackColor = False
        '
        'butListItem
        '
        Me.butListItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butListItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butListItem.Image = My.Resources.Resources.LISTITEM
        Me.butListItem.Location = New System.Drawing.Point(56, 273)
        Me.butListItem.Name = "butListItem"
        Me.butListItem.Size = New System.Drawing.Size(20, 20)
        Me.butListItem.TabIndex = 33
        Me.butListItem.Tag = "<LI>|</LI>"
        Me.butListItem.UseVisualStyleBackColor = False
        '
        'butUL
        '
        Me.butUL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butUL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butUL.Image = My.Resources.Resources.UNORDERED
        Me.butUL.Location = New System.Drawing.Point(31, 273)
        Me.butUL.Name = "butUL"
        Me.butUL.Size = New System.Drawing.Size(20, 20)
        Me.butUL.TabIndex = 32
        Me.butUL.Tag = "<UL>LBR<LI>LBR|LBR</LI>LBR</UL>"
        Me.butUL.UseVisualStyleBackColor = False
        '
        'butOL
        '
        Me.butOL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butOL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butOL.Image = My.Resources.Resources.ORDEREDLIST
        Me.butOL.Location = New System.Drawing.Point(5, 273)
        Me.butOL.Name = "butOL"
        Me.butOL.Size = New System.Drawing.Size(20, 20)
        Me.butOL.TabIndex = 31
        Me.butOL.Tag = "<OL>LBR<LI>LBR|LBR</LI>LBR</OL>"
        Me.butOL.UseVisualStyleBackColor = False
        '
        'butNewPara
        '
        Me.butNewPara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butNewPara.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butNewPara.Image = My.Resources.Resources.NEWPARA
        Me.butNewPara.Location = New System.Drawing.Point(82, 252)
        Me.butNewPara.Name = "butNewPara"
        Me.butNewPara.Size = New System.Drawing.Size(20, 20)
        Me.butNewPara.TabIndex = 30
        Me.butNewPara.Tag = "<P>LBR|LBR</P>"
        Me.butNewPara.UseVisualStyleBackColor = False
        '
        'butHref
        '
        Me.butHref.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butHref.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHref.Image = My.Resources.Resources.AHREF
        Me.butHref.Location = New System.Drawing.Point(56, 42)
        Me.butHref.Name = "butHref"
        Me.butHref.Size = New System.Drawing.Size(46, 20)
        Me.butHref.TabIndex = 6
        Me.butHref.Tag = "<A HREF="""">|</A>"
        Me.butHref.UseVisualStyleBackColor = False
        '
        'butForm
        '
        Me.butForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butForm.Image = My.Resources.Resources.FORM
        Me.butForm.Location = New System.Drawing.Point(56, 126)
        Me.butForm.Name = "butForm"
        Me.butForm.Size = New System.Drawing.Size(46, 20)
        Me.butForm.TabIndex = 14
        Me.butForm.Tag = "<FORM METHOD=""POST"" ACTION="""">LBR|LBR</FORM>"
        Me.butForm.UseVisualStyleBackColor = False
        '
        'butImage
        '
        Me.butImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butImage.Image = My.Resources.Resources.IMG
        Me.butImage.Location = New System.Drawing.Point(5, 63)
        Me.butImage.Name = "butImage"
        Me.butImage.Size = New System.Drawing.Size(46, 20)
        Me.butImage.TabIndex = 7
        Me.butImage.Tag = "<IMG SRC=""|"" ALT="""" />"
        Me.butImage.UseVisualStyleBackColor = False
        '
        'butBody
        '
        Me.butBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butBody.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butBody.Image = My.Resources.Resources.body
        Me.butBody.Location = New System.Drawing.Point(56, 0)
        Me.butBody.Name = "butBody"
        Me.butBody.Size = New System.Drawing.Size(46, 20)
        Me.butBody.TabIndex = 2
        Me.butBody.Tag = "<BODY>LBR|LBR</BODY>"
        Me.butBody.UseVisualStyleBackColor = False
        '
        'butRow
        '
        Me.butRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butRow.Image = My.Resources.Resources.ROW1
        Me.butRow.Location = New System.Drawing.Point(5, 231)
        Me.butRow.Name = "butRow"
        Me.butRow.Size = New System.Drawing.Size(20, 20)
        Me.butRow.TabIndex = 23
        Me.butRow.Tag = "<TR>LBR|LBR</TR>"
        Me.butRow.UseVisualStyleBackColor = False
        '
        'butDiv
        '
        Me.butDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butDiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butDiv.Image = My.Resources.Resources.DIV
        Me.butDiv.Location = New System.Drawing.Point(5, 84)
        Me.butDiv.Name = "butDiv"
        Me.butDiv.Size = New System.Drawing.Size(46, 20)
        Me.butDiv.TabIndex = 9
        Me.butDiv.Tag = "<DIV>|</DIV>"
        Me.butDiv.UseVisualStyleBackColor = False
        '
        'butFont
        '
        Me.butFont.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butFont.Image = My.Resources.Resources.FONT
        Me.butFont.Location = New System.Drawing.Point(5, 42)
        Me.butFont.Name = "butFont"
        Me.butFont.Size = New System.Drawing.Size(46, 20)
        Me.butFont.TabIndex = 5
        Me.butFont.Tag = "<FONT FACE=""ARIAL,VERDANA"" SIZE=""3"" >|</FONT>"
        Me.butFont.UseVisualStyleBackColor = False
        '
        'butMeta
        '
        Me.butMeta.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butMeta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMeta.Image = My.Resources.Resources.meta
        Me.butMeta.Location = New System.Drawing.Point(5, 21)
        Me.butMeta.Name = "butMeta"
        Me.butMeta.Size = New System.Drawing.Size(46, 20)
        Me.butMeta.TabIndex = 3
        Me.butMeta.Tag = "<META NAME=""|"" CONTENT="""" />"
        Me.butMeta.UseVisualStyleBackColor = False
        '
        'butHTML
        '
        Me.butHTML.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butHTML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHTML.Image = My.Resources.Resources.html
        Me.butHTML.Location = New System.Drawing.Point(5, 0)
        Me.butHTML.Name = "butHTML"
        Me.butHTML.Size = New System.Drawing.Size(46, 20)
        Me.butHTML.TabIndex = 1
        Me.butHTML.Tag = "<HTML>LBR<HEAD>LBR<TITLE>LBR|LBR</TITLE>LBR</HEAD>LBR</HTML>"
        Me.butHTML.UseVisualStyleBackColor = False
        '
        'butDelete
        '
        Me.butDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelete.BackColor = System.Drawing.Color.Transparent
        Me.butDelete.FlatAppearance.BorderSize = 0
        Me.butDelete.Image = My.Resources.Resources.delete
        Me.butDelete.Location = New System.Drawing.Point(75, 508)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(20, 20)
        Me.butDelete.TabIndex = 62
        Me.butDelete.Tag = " ONKEYPRESS=""|"""
        Me.butDelete.UseVisualStyleBackColor = False
        '
        'HTMLToolbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Controls.Add(Me.txtCustom)
        Me.Controls.Add(Me.butMouseover)
        Me.Controls.Add(Me.butDownloadNow)
        Me.Controls.Add(Me.butDoubleclick)
        Me.Controls.Add(Me.butHeight)
        Me.Controls.Add(Me.butQuote)
        Me.Controls.Add(Me.butKeypress)
        Me.Controls.Add(Me.butAlternate)
        Me.Controls.Add(Me.butKeyup)
        Me.Controls.Add(Me.butID)
        Me.Controls.Add(Me.butMouseClick)
        Me.Controls.Add(Me.butMouseUp)
        Me.Controls.Add(Me.butWidth)
        Me.Controls.Add(Me.butDelete)
        Me.Controls.Add(Me.butAdd)
        Me.Controls.Add(Me.butKeydown)
        Me.Controls.Add(Me.butAlign)
        Me.Controls.Add(Me.butH4)
        Me.Controls.Add(Me.butH3)
        Me.Controls.Add(Me.butH2)
        Me.Controls.Add(Me.butH1)
        Me.Controls.Add(Me.butCode)
        Me.Controls.Add(Me.butCols)
        Me.Controls.Add(Me.butRows)
        Me.Controls.Add(Me.butName)
        Me.Controls.Add(Me.butClass)
        Me.Controls.Add(Me.butMousedown)
        Me.Controls.Add(Me.butUnderline)
        Me.Controls.Add(Me.butValign)
        Me.Controls.Add(Me.butItalic)
        Me.Controls.Add(Me.butBold)
        Me.Controls.Add(Me.butLinebreak)
        Me.Controls.Add(Me.butCell)
        Me.Controls.Add(Me.butTable)
        Me.Controls.Add(Me.butLink)
        Me.Controls.Add(Me.butColor)
        Me.Controls.Add(Me.butBGColor)
        Me.Controls.Add(Me.butValue)
        Me.Controls.Add(Me.butScript)
        Me.Controls.Add(Me.butTextarea)
        Me.Controls.Add(Me.butButton)
        Me.Controls.Add(Me.butLabel)
        Me.Controls.Add(Me.butOption)
        Me.Controls.Add(Me.butNoFrames)
        Me.Controls.Add(Me.butFrame)
        Me.Controls.Add(Me.butFrameset)
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.butInput)
        Me.Controls.Add(Me.butListItem)
        Me.Controls.Add(Me.butUL)
        Me.Controls.Add(Me.butOL)
        Me.Controls.Add(Me.butNewPara)
        Me.Controls.Add(Me.butHref)
        Me.Controls.Add(Me.butForm)
        Me.Controls.Add(Me.butImage)
        Me.Controls.Add(Me.butBody)
        Me.Controls.Add(Me.butRow)
        Me.Controls.Add(Me.butDiv)
        Me.Controls.Add(Me.butFont)
        Me.Controls.Add(Me.butMeta)
        Me.Controls.Add(Me.butHTML)
        Me.Controls.Add(Me.lstCustomTags)
        Me.Name = "HTMLToolbar"
        Me.Size = New System.Drawing.Size(104, 531)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butHTML As System.Windows.Forms.Button
    Friend WithEvents butBody As System.Windows.Forms.Button
    Friend WithEvents butMeta As System.Windows.Forms.Button
    Friend WithEvents butLink As System.Windows.Forms.Button
    Friend WithEvents butFont As System.Windows.Forms.Button
    Friend WithEvents butDiv As System.Windows.Forms.Button
    Friend WithEvents butHref As System.Windows.Forms.Button
    Friend WithEvents butTable As System.Windows.Forms.Button
    Friend WithEvents butRow As System.Windows.Forms.Button
    Friend WithEvents butCell As System.Windows.Forms.Button
    Friend WithEvents butImage As System.Windows.Forms.Button
    Friend WithEvents butLinebreak As System.Windows.Forms.Button
    Friend WithEvents butNewPara As System.Windows.Forms.Button
    Friend WithEvents butBold As System.Windows.Forms.Button
    Friend WithEvents butItalic As System.Windows.Forms.Button
    Friend WithEvents butUnderline As System.Windows.Forms.Button
    Friend WithEvents butQuote As System.Windows.Forms.Button
    Friend WithEvents butBGColor As System.Windows.Forms.Button
    Friend WithEvents butColor As System.Windows.Forms.Button
    Friend WithEvents butOL As System.Windows.Forms.Button
    Friend WithEvents butUL As System.Windows.Forms.Button
    Friend WithEvents butListItem As System.Windows.Forms.Button
    Friend WithEvents butInput As System.Windows.Forms.Button
    Friend WithEvents butButton As System.Windows.Forms.Button
    Friend WithEvents butTextarea As System.Windows.Forms.Button
    Friend WithEvents butScript As System.Windows.Forms.Button
    Friend WithEvents butValign As System.Windows.Forms.Button
    Friend WithEvents butAlign As System.Windows.Forms.Button
    Friend WithEvents butWidth As System.Windows.Forms.Button
    Friend WithEvents butHeight As System.Windows.Forms.Button
    Friend WithEvents butClass As System.Windows.Forms.Button
    Friend WithEvents butID As System.Windows.Forms.Button
    Friend WithEvents butAlternate As System.Windows.Forms.Button
    Friend WithEvents butDownloadNow As System.Windows.Forms.Button
    Friend WithEvents butValue As System.Windows.Forms.Button
    Friend WithEvents butForm As System.Windows.Forms.Button
    Friend WithEvents butMousedown As System.Windows.Forms.Button
    Friend WithEvents butKeydown As System.Windows.Forms.Button
    Friend WithEvents butMouseUp As System.Windows.Forms.Button
    Friend WithEvents butMouseClick As System.Windows.Forms.Button
    Friend WithEvents butKeyup As System.Windows.Forms.Button
    Friend WithEvents butKeypress As System.Windows.Forms.Button
    Friend WithEvents butDoubleclick As System.Windows.Forms.Button
    Friend WithEvents butMouseover As System.Windows.Forms.Button
    Friend WithEvents butName As System.Windows.Forms.Button
    Friend WithEvents butSelect As System.Windows.Forms.Button
    Friend WithEvents butFrameset As System.Windows.Forms.Button
    Friend WithEvents butFrame As System.Windows.Forms.Button
    Friend WithEvents butNoFrames As System.Windows.Forms.Button
    Friend WithEvents butH1 As System.Windows.Forms.Button
    Friend WithEvents butH2 As System.Windows.Forms.Button
    Friend WithEvents butH3 As System.Windows.Forms.Button
    Friend WithEvents butH4 As System.Windows.Forms.Button
    Friend WithEvents butRows As System.Windows.Forms.Button
    Friend WithEvents butCols As System.Windows.Forms.Button
    Friend WithEvents butCode As System.Windows.Forms.Button
    Friend WithEvents butOption As System.Windows.Forms.Button
    Friend WithEvents butLabel As System.Windows.Forms.Button
    Friend WithEvents lstCustomTags As System.Windows.Forms.ListBox
    Friend WithEvents txtCustom As System.Windows.Forms.TextBox
    Friend WithEvents butAdd As System.Windows.Forms.Button
    Friend WithEvents butDelete As System.Windows.Forms.Button

End Class
