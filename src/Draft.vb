Class Draft

    Private Sub btnNotOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotOk.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets no DialogResult, so a ShowDialog caller gets Cancel, same as declining.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Me.Close()

    End Sub

    Private Sub Draft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
