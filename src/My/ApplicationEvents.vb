Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The user agreement is shown before the login window opens.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Draft.ShowDialog()
        End Sub
    End Class
End Namespace
