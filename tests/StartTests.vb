Public Class StartTests
    <Fact>
    Public Sub Form1_starts_with_preview()
        Dim f = LettersImage.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Assert.NotNull(f.PictureBox1.Image)
        f.Close()
    End Sub
End Class
