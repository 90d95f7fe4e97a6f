Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The user agreement is shown before the login window opens; without the user's agreement the program ends.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            e.Cancel = Draft.ShowDialog() <> DialogResult.OK
        End Sub
    End Class
End Namespace
