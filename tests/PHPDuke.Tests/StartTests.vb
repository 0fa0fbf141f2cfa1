''' <summary>
''' The program's start, and how it shows errors.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_MakesMainFrmAsTheApplicationDoes_AndLoadsTagsAndSnippets()
        UI.Run(Sub()
                   Dim frm As MainFrm = UI.Main()
                   Assert.Same(frm, Global.PHPDuke.My.MyProject.Forms.MainFrm)
                   Assert.Contains("<HR />", frm.HtmlToolbar1.lstCustomTags.Items.Cast(Of String))
                   Assert.Contains("hello", frm.lstSnippets.Items.Cast(Of String))
                   Assert.Equal("Ready", frm.tlstpMessages.Text)
                   Assert.True(comFun.FuncList.ContainsKey("strlen"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DE_ShowsTheErrorToTheUser()
        UI.Run(Sub()
                   Dim text As String = Nothing
                   UI.Answer(Sub(box)
                                 text = UI.MessageOf(box)
                                 UI.Click(box, "OK")
                             End Sub, Sub() comFun.DE(New IO.IOException("disk full")))
                   Assert.Equal("disk full", text)
               End Sub)
    End Sub
End Class
