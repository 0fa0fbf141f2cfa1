Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' An exception that no code catches shows the UnhandledException dialog with the exception
        ''' in its text box: Continue goes on, Exit application ends the program.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim dlg As New UnhandledException
            dlg.TextBox1.Text = e.Exception.ToString
            e.ExitApplication = dlg.ShowDialog() <> DialogResult.OK
        End Sub

    End Class
End Namespace
