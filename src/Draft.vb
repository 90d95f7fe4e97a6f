Class Draft

    Private Sub btnNotOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotOk.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Gives a ShowDialog caller OK; declining or closing the window gives Cancel.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Draft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
