''' <summary>
''' These tests check the first question after Start: two different pictures from the saved folder,
''' Label3 and Label4 holding their file names, and Label2 holding the answer's name without its
''' extension, where the answer is Label3's picture when Sentak is 1.
''' </summary>
<Collection("Match")>
Public Class StartTests

    <Fact>
    Public Sub StartShowsAQuestionFromTheSavedFolder()
        Dim folder As String = MakeFolder("start", "いぬ", "ねこ", "とり")
        Start(folder)
        Dim view = Forms.Imgview
        Assert.True(view.Image3.Visible And view.Image4.Visible)
        Assert.NotEqual(view.Image3.ImageLocation, view.Image4.ImageLocation)
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, view.Label3.Text)))
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, view.Label4.Text)))
        Dim answer As String = If(Sentak = 1, view.Label3.Text, view.Label4.Text)
        Assert.Equal(IO.Path.GetFileNameWithoutExtension(answer), view.Label2.Text)
    End Sub

End Class
