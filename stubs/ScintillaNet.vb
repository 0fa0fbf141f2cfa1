' Stand-in for ScintillaNET 2.x (ScintillaNet.Scintilla), which needs Windows' SciLexer.dll and is
' not to be had here: a plain text editor (a RichTextBox) with only the members that PHPDuke calls.
' It keeps the language and the margin widths it is given, but draws no highlighting or margins.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Global.ScintillaNet

    Public Class Scintilla
        Inherits RichTextBox
        Implements ISupportInitialize

        Private mModified As Boolean
        ' The text before each change, newest last, and the texts that Undo took back.
        Private ReadOnly undoTexts As New List(Of String)
        Private ReadOnly redoTexts As New List(Of String)
        Private lastText As String = ""
        Private restoring As Boolean

        Public ReadOnly Property ConfigurationManager As New ConfigurationManager
        Public ReadOnly Property Margins As New MarginCollection
        Public ReadOnly Property Styles As StyleCollection
        Public ReadOnly Property Selection As Selection
        Public ReadOnly Property UndoRedo As UndoRedo
        Public ReadOnly Property Printing As Printing
        Public ReadOnly Property FindReplace As FindReplace
        Public ReadOnly Property AutoComplete As AutoComplete

        Public Sub New()
            AcceptsTab = True
            WordWrap = False
            DetectUrls = False
            HideSelection = False
            Font = New Font(FontFamily.GenericMonospace, 10)
            Styles = New StyleCollection(Me)
            Selection = New Selection(Me)
            UndoRedo = New UndoRedo(Me)
            Printing = New Printing(Me)
            FindReplace = New FindReplace(Me)
            AutoComplete = New AutoComplete(Me)
        End Sub

        ''' <summary>True once the text changes, until the caller sets it back.</summary>
        Public Shadows Property Modified() As Boolean
            Get
                Return mModified
            End Get
            Set(ByVal value As Boolean)
                If mModified = value Then Return
                mModified = value
                OnModifiedChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The caret's position in the text.</summary>
        Public Property CurrentPos() As Integer
            Get
                ' This is always the end of the selection. In Scintilla the caret can sit at the
                ' start of a selection that was made backwards, but here a backward selection
                ' still reports its end.
                Return SelectionStart + SelectionLength
            End Get
            Set(ByVal value As Integer)
                [Select](Math.Max(0, value), 0)
            End Set
        End Property

        ''' <summary>Puts text at the caret and the caret after it.</summary>
        Public Sub InsertText(ByVal text As String)
            [Select](CurrentPos, 0)
            SelectedText = text
        End Sub

        ''' <summary>The clipboard takes and gives plain text, as a code editor's does.</summary>
        Public Shadows Sub Cut()
            Copy()
            SelectedText = ""
        End Sub

        Public Shadows Sub Copy()
            If SelectionLength > 0 Then Clipboard.SetText(SelectedText)
        End Sub

        Public Shadows Sub Paste()
            If Clipboard.ContainsText() Then SelectedText = Clipboard.GetText()
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Select Case keyData
                Case Keys.Control Or Keys.X
                    Cut()
                Case Keys.Control Or Keys.C
                    Copy()
                Case Keys.Control Or Keys.V
                    Paste()
                Case Keys.Control Or Keys.Z
                    UndoRedo.Undo()
                Case Keys.Control Or Keys.Y
                    UndoRedo.Redo()
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
            Return True
        End Function

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not restoring Then
                undoTexts.Add(lastText)
                ' The history is whole-text snapshots, capped at 500 with the oldest dropped.
                ' Scintilla's own undo history undoes per action and has no such cap.
                If undoTexts.Count > 500 Then undoTexts.RemoveAt(0)
                redoTexts.Clear()
            End If
            lastText = Text
            Modified = True
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>Puts back the newest text of one list, keeping the present text in the other.</summary>
        Friend Sub Restore(ByVal source As List(Of String), ByVal keeper As List(Of String))
            If source.Count = 0 Then Return
            Dim caret As Integer = CurrentPos
            keeper.Add(Text)
            restoring = True
            Text = source(source.Count - 1)
            restoring = False
            source.RemoveAt(source.Count - 1)
            ' The caret returns to its old offset, clamped to the restored length. Scintilla
            ' instead moves the caret to where the undone change was.
            CurrentPos = Math.Min(caret, TextLength)
        End Sub

        Friend ReadOnly Property UndoTextCount(ByVal redo As Boolean) As Integer
            Get
                Return If(redo, redoTexts, undoTexts).Count
            End Get
        End Property

        Friend Sub ForgetChanges()
            undoTexts.Clear()
            redoTexts.Clear()
            lastText = Text
        End Sub

        Friend Sub UndoChange(ByVal redo As Boolean)
            If redo Then Restore(redoTexts, undoTexts) Else Restore(undoTexts, redoTexts)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If AutoComplete.IsActive AndAlso AutoComplete.ProcessKey(e.KeyCode) Then
                e.Handled = True
                e.SuppressKeyPress = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ConfigurationManager
        Public Property Language As String = ""
    End Class

    Public Class Margin
        Public Property Width As Integer
        Public Property IsClickable As Boolean
    End Class

    Public Class MarginCollection
        Public ReadOnly Property Margin0 As New Margin
        Public ReadOnly Property Margin1 As New Margin
        Public ReadOnly Property Margin2 As New Margin
    End Class

    Public Class StyleCollection
        Public ReadOnly Property [Default] As Style

        Friend Sub New(ByVal editor As Scintilla)
            [Default] = New Style(editor)
        End Sub
    End Class

    ''' <summary>The default style is the editor's own back colour and font.</summary>
    Public Class Style
        Private ReadOnly editor As Scintilla

        Friend Sub New(ByVal editor As Scintilla)
            Me.editor = editor
        End Sub

        Public Property BackColor() As Color
            Get
                Return editor.BackColor
            End Get
            Set(ByVal value As Color)
                ' Setting the default style recolours and refonts the whole control. In Scintilla
                ' the default style changes only style 0 until the other styles are reset from it.
                editor.BackColor = value
            End Set
        End Property

        Public Property Font() As Font
            Get
                Return editor.Font
            End Get
            Set(ByVal value As Font)
                editor.Font = value
            End Set
        End Property
    End Class

    Public Class Selection
        Private ReadOnly editor As Scintilla

        Friend Sub New(ByVal editor As Scintilla)
            Me.editor = editor
        End Sub

        ''' <summary>The selected text; setting it replaces the selection.</summary>
        Public Property Text() As String
            Get
                Return editor.SelectedText
            End Get
            Set(ByVal value As String)
                editor.SelectedText = value
            End Set
        End Property

        Public ReadOnly Property Length() As Integer
            Get
                Return editor.SelectionLength
            End Get
        End Property

        ''' <summary>Deletes the selected text.</summary>
        Public Sub Clear()
            editor.SelectedText = ""
        End Sub
    End Class

    Public Class UndoRedo
        Private ReadOnly editor As Scintilla

        Friend Sub New(ByVal editor As Scintilla)
            Me.editor = editor
        End Sub

        Public ReadOnly Property CanUndo() As Boolean
            Get
                Return editor.UndoTextCount(False) > 0
            End Get
        End Property

        Public ReadOnly Property CanRedo() As Boolean
            Get
                Return editor.UndoTextCount(True) > 0
            End Get
        End Property

        Public Sub Undo()
            editor.UndoChange(False)
        End Sub

        Public Sub Redo()
            editor.UndoChange(True)
        End Sub

        Public Sub EmptyUndoBuffer()
            editor.ForgetChanges()
        End Sub
    End Class

    ''' <summary>Prints the editor's lines in its font, page after page.</summary>
    Public Class Printing
        Private ReadOnly editor As Scintilla
        Private nextLine As Integer

        Public Property PageSettings As PageSettings

        Friend Sub New(ByVal editor As Scintilla)
            Me.editor = editor
        End Sub

        Public Sub PrintPreview()
            Using dlg As New PrintPreviewDialog
                dlg.Document = NewDocument()
                dlg.ShowDialog(editor.FindForm())
            End Using
        End Sub

        Public Sub Print()
            Using dlg As New PrintDialog
                dlg.Document = NewDocument()
                If dlg.ShowDialog(editor.FindForm()) = DialogResult.OK Then dlg.Document.Print()
            End Using
        End Sub

        ' Each preview and print has a document of its own: Mono leaves a run's print controller on its document.
        Private Function NewDocument() As PrintDocument
            Dim document As New PrintDocument
            AddHandler document.BeginPrint, AddressOf document_BeginPrint
            AddHandler document.PrintPage, AddressOf document_PrintPage
            Return document
        End Function

        Private Sub document_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
            nextLine = 0
            If PageSettings IsNot Nothing Then CType(sender, PrintDocument).DefaultPageSettings = PageSettings
        End Sub

        Private Sub document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim lines() As String = editor.Lines
            Dim lineHeight As Single = editor.Font.GetHeight(e.Graphics)
            Dim y As Single = e.MarginBounds.Top
            Do While nextLine < lines.Length AndAlso y + lineHeight <= e.MarginBounds.Bottom
                ' Each line is drawn in black with no highlighting, and a line wider than the
                ' margins is clipped. Scintilla's printing keeps the styles and wraps long lines
                ' by default.
                e.Graphics.DrawString(lines(nextLine), editor.Font, Brushes.Black, e.MarginBounds.Left, y)
                y += lineHeight
                nextLine += 1
            Loop
            e.HasMorePages = nextLine < lines.Length
        End Sub
    End Class

    ''' <summary>A find and replace window for the editor.</summary>
    Public Class FindReplace
        Private ReadOnly editor As Scintilla
        Private WithEvents window As Form
        Private txtFind, txtReplace As TextBox
        Private replaceOnly() As Control

        Friend Sub New(ByVal editor As Scintilla)
            Me.editor = editor
        End Sub

        Public Sub ShowFind()
            ShowWindow(False)
        End Sub

        Public Sub ShowReplace()
            ShowWindow(True)
        End Sub

        Private Sub ShowWindow(ByVal replacing As Boolean)
            If window Is Nothing Then
                window = New Form With {.Text = "Find and replace", .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ClientSize = New Size(330, 90), .ShowInTaskbar = False}
                txtFind = New TextBox With {.Location = New Point(90, 8), .Width = 230}
                txtReplace = New TextBox With {.Location = New Point(90, 34), .Width = 230}
                Dim lblReplace As New Label With {.Text = "Replace with", .Location = New Point(8, 37), .AutoSize = True}
                Dim butFindNext As Button = MakeButton("Find next", 8), butReplace As Button = MakeButton("Replace", 112), butReplaceAll As Button = MakeButton("Replace all", 216)
                replaceOnly = New Control() {lblReplace, txtReplace, butReplace, butReplaceAll}
                window.Controls.AddRange(New Control() {New Label With {.Text = "Find what", .Location = New Point(8, 11), .AutoSize = True}, txtFind, lblReplace, txtReplace, butFindNext, butReplace, butReplaceAll})
            End If
            For Each c As Control In replaceOnly
                c.Visible = replacing
            Next
            If editor.SelectionLength > 0 Then txtFind.Text = editor.SelectedText
            window.Show(editor.FindForm())
        End Sub

        Private Function MakeButton(ByVal text As String, ByVal left As Integer) As Button
            Dim but As New Button With {.Text = text, .Location = New Point(left, 60), .Width = 100}
            AddHandler but.Click, AddressOf Button_Click
            Return but
        End Function

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim what As String = txtFind.Text
            If what = "" Then Return
            Select Case CType(sender, Button).Text
                Case "Replace"
                    If String.Equals(editor.SelectedText, what, StringComparison.OrdinalIgnoreCase) Then editor.SelectedText = txtReplace.Text
                    FindNext(what)
                Case "Replace all"
                    editor.Select(0, 0)
                    Do While Match(what, editor.CurrentPos)
                        editor.SelectedText = txtReplace.Text
                    Loop
                Case Else
                    FindNext(what)
            End Select
        End Sub

        ''' <summary>Selects the first match from a position on, if there is one.</summary>
        Private Function Match(ByVal what As String, ByVal start As Integer) As Boolean
            ' Matching always ignores case and has no whole-word or regular-expression options,
            ' unlike Scintilla's own find and replace.
            Dim at As Integer = editor.Text.IndexOf(what, start, StringComparison.OrdinalIgnoreCase)
            If at >= 0 Then editor.Select(at, what.Length)
            Return at >= 0
        End Function

        ''' <summary>Selects the next match after the caret, going on from the top at the end.</summary>
        Private Sub FindNext(ByVal what As String)
            If Not Match(what, editor.CurrentPos) AndAlso Not Match(what, 0) Then
                MessageBox.Show(window, "'" & what & "' was not found.", window.Text)
            End If
        End Sub

        Private Sub window_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles window.FormClosing
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                window.Hide()
            End If
        End Sub
    End Class

    ''' <summary>A list of words under the caret; the chosen one takes the place of what was typed.</summary>
    Public Class AutoComplete
        Private ReadOnly editor As Scintilla
        Private WithEvents lstItems As New ListBox With {.Width = 180, .IntegralHeight = False}
        Private entered As Integer

        Public Property List As New List(Of String)

        Friend Sub New(ByVal editor As Scintilla)
            Me.editor = editor
        End Sub

        Public ReadOnly Property IsActive() As Boolean
            Get
                Return lstItems.Parent IsNot Nothing
            End Get
        End Property

        ''' <summary>Shows List under the caret, to replace the lengthEntered characters before it.</summary>
        Public Sub Show(ByVal lengthEntered As Integer)
            Dim host As Form = editor.FindForm()
            If host Is Nothing OrElse List.Count = 0 Then
                Cancel()
                Return
            End If
            entered = lengthEntered
            lstItems.Items.Clear()
            lstItems.Items.AddRange(List.ToArray())
            ' The first item is always the one selected. Scintilla instead selects the first item
            ' that begins with the lengthEntered characters before the caret.
            lstItems.SelectedIndex = 0
            lstItems.Height = Math.Min(List.Count, 8) * lstItems.ItemHeight + 6
            Dim caret As Point = editor.GetPositionFromCharIndex(editor.CurrentPos)
            lstItems.Location = host.PointToClient(editor.PointToScreen(New Point(caret.X, caret.Y + editor.Font.Height)))
            If lstItems.Parent IsNot host Then host.Controls.Add(lstItems)
            lstItems.BringToFront()
        End Sub

        Public Sub Cancel()
            If lstItems.Parent IsNot Nothing Then lstItems.Parent.Controls.Remove(lstItems)
        End Sub

        Private Sub Accept()
            Dim word As String = CStr(lstItems.SelectedItem)
            Cancel()
            editor.Select(editor.CurrentPos - entered, entered)
            editor.SelectedText = word
        End Sub

        ''' <summary>Up and Down choose, Enter and Tab take the choice, Escape closes the list.</summary>
        Friend Function ProcessKey(ByVal key As Keys) As Boolean
            Select Case key
                Case Keys.Up
                    lstItems.SelectedIndex = Math.Max(0, lstItems.SelectedIndex - 1)
                Case Keys.Down
                    lstItems.SelectedIndex = Math.Min(lstItems.Items.Count - 1, lstItems.SelectedIndex + 1)
                Case Keys.Enter, Keys.Tab
                    Accept()
                Case Keys.Escape
                    Cancel()
                Case Else
                    Return False
            End Select
            Return True
        End Function

        Private Sub lstItems_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstItems.DoubleClick
            Accept()
            editor.Focus()
        End Sub
    End Class

End Namespace
