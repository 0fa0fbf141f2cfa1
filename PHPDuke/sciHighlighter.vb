Imports System.IO
Imports ScintillaNet

''' <summary>
''' The editor of a tab, for php, html or css. While a word is typed, it offers the built-in
''' functions of comFun.FuncList that begin with it.
''' </summary>
Friend Class sciHighlighter
    Inherits Scintilla

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal language As String)
        MyBase.New()
        ConfigurationManager.Language = language
    End Sub

    ''' <summary>
    ''' The language of a file by its kind: css, html (.html, .htm) or else php.
    ''' </summary>
    Friend Shared Function LanguageOf(ByVal filename As String) As String
        Select Case Path.GetExtension(filename).ToLower
            Case ".css"
                Return "css"
            Case ".html", ".htm"
                Return "html"
            Case Else
                Return "php"
        End Select
    End Function

    ''' <summary>
    ''' The word that ends at the caret: letters, digits and "_", after a "&lt;" for a tag. With
    ''' afterBracket set, an opening bracket just before the caret is stepped over, as in "strlen(".
    ''' </summary>
    Friend Function WordAtCaret(ByVal afterBracket As Boolean) As String
        Dim all As String = Text
        Dim textBefore As String = all.Substring(0, Math.Min(CurrentPos, all.Length))
        If afterBracket AndAlso textBefore.EndsWith("(") Then textBefore = textBefore.Substring(0, textBefore.Length - 1)
        Dim start As Integer = textBefore.Length
        Do While start > 0 AndAlso (Char.IsLetterOrDigit(textBefore(start - 1)) OrElse textBefore(start - 1) = "_"c)
            start -= 1
        Loop
        If start > 0 AndAlso textBefore(start - 1) = "<"c Then start -= 1
        Return textBefore.Substring(start)
    End Function

    ''' <summary>
    ''' Offers the built-in functions that begin with the word being typed, from its second
    ''' character on, while one of them is longer than the word.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Dim word As String = WordAtCaret(False).ToLower
        Dim names As New List(Of String)
        If word.Length >= 2 Then
            For Each func As KeyValuePair(Of String, String) In comFun.FuncList
                If func.Key.StartsWith(word) Then names.Add(func.Value)
            Next
        End If
        If names.Exists(Function(name) name.Length > word.Length) Then
            AutoComplete.List = names
            AutoComplete.Show(word.Length)
        Else
            AutoComplete.Cancel()
        End If
    End Sub
End Class
