''' <summary>
''' Handles a dialog's two controls: one button closes the form, and clicking the link label has the
''' shell open a fixed web address in its default handler.
''' </summary>
Friend Class Guanyu
    Private Sub button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button2.Click
        Me.Close()
    End Sub

    Private Sub linkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles linkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.helpdesk.example")
    End Sub
End Class
