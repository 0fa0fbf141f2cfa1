''' <summary>
''' A side panel: its Title on a bar over its InnerControl. The bar's button minimises the panel
''' to a strip as wide as the button, and maximises it back to its width.
''' </summary>
Friend Class Dockabletoolbar

    Public Event Maximized As EventHandler
    Public Event Minimized As EventHandler

    Private mInnerControl As Control
    Private maximizedWidth As Integer
    Private collapsed As Boolean

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The control shown under the title bar.
    ''' </summary>
    Public Property InnerControl() As Control
        Get
            Return mInnerControl
        End Get
        Set(ByVal value As Control)
            If mInnerControl IsNot Nothing Then pnlBody.Controls.Remove(mInnerControl)
            mInnerControl = value
            If value IsNot Nothing Then pnlBody.Controls.Add(value)
        End Set
    End Property

    Public ReadOnly Property IsMinimized() As Boolean
        Get
            Return collapsed
        End Get
    End Property

    Public Sub Minimize()
        If IsMinimized Then Exit Sub
        collapsed = True
        maximizedWidth = Width
        pnlBody.Visible = False
        lblTitle.Visible = False
        butToggle.Text = "+"
        Width = butToggle.Width + (Width - ClientSize.Width)
        RaiseEvent Minimized(Me, EventArgs.Empty)
    End Sub

    Public Sub Maximize()
        If Not IsMinimized Then Exit Sub
        collapsed = False
        Width = maximizedWidth
        pnlBody.Visible = True
        lblTitle.Visible = True
        butToggle.Text = "-"
        RaiseEvent Maximized(Me, EventArgs.Empty)
    End Sub

    Private Sub butToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butToggle.Click
        If IsMinimized Then Maximize() Else Minimize()
    End Sub
End Class
