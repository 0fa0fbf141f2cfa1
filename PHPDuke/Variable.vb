''' <summary>
''' Dialog that asks for a variable's value; OK and Cancel each set DialogResult before closing, so
''' the caller can tell which button dismissed it.
''' </summary>
Public Class Variable

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal var As String)
        InitializeComponent()
        ' The name is only used in this prompt text, and InitializeComponent must run first
        ' because it creates lblMessage.
        lblMessage.Text = "Specify the value for the variable, " & var
    End Sub


End Class
