Namespace My
    Partial Friend Class MyApplication
        ' The login comes before the main window; closing it ends the program.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim f As New Login_form
            e.Cancel = f.ShowDialog() <> DialogResult.OK
        End Sub
    End Class
End Namespace
