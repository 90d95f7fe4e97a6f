''' <summary>
''' Shows three built-in resource images, each stretched to fill its PictureBox so the help pictures
''' scale with the form's layout.
''' </summary>
Friend Class frmHelp

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles Me.Load
        PictureBox1.Image = My.Resources.DisResource.help1
        PictureBox2.Image = My.Resources.DisResource.help2
        PictureBox3.Image = My.Resources.DisResource.help3
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
End Class
