''' <summary>
''' These tests answer ten questions and check the Open7 results form. A score of 0 gets ざんねんでした and
''' only もういちど, which closes the form and resets the quiz. Ten right answers, or seven of ten, get
''' praise and only おわり, and ten right answers also start Picture2 sliding on Imgview's timers.
''' </summary>
<Collection("Match")>
Public Class ResultsTests

    <Fact>
    Public Sub FailingScoreOffersAFreshQuiz()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        For i As Integer = 1 To 10
            Answer(False)
        Next
        Dim results = Forms.Open7
        Assert.Equal("0", results.Label2.Text)
        Assert.Equal("ざんねんでした", results.Text1.Text)
        Assert.True(results.Command1.Visible)
        Assert.False(results.Command2.Visible)

        ' もういちど closes the results form and puts the counters, the marker and a new question back
        ' as at the start.
        results.Command1.PerformClick()
        Assert.True(results.IsDisposed)
        Assert.Equal(0, Monsu + Tokuten + CorrectAnswers)
        Assert.Equal(0, Forms.Imgview.Picture1.Left)
        Assert.True(Forms.Imgview.Image3.Visible)
    End Sub

    <Fact>
    Public Sub PassingScoresPraiseAndSlide()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        For i As Integer = 1 To 10
            Answer(True)
        Next
        Dim results = Forms.Open7
        Assert.Equal("たいへんよくできました", results.Text1.Text)
        Assert.True(results.Command2.Visible)
        Assert.False(results.Command1.Visible)
        Dim view = Forms.Imgview
        Assert.True(view.Picture2.Visible And view.Timer1.Enabled And view.Timer2.Enabled)
        Dim left As Integer = view.Picture2.Left
        ' Settle gives the running timers 200 ms to move Picture2 to the left.
        Settle()
        Assert.True(view.Picture2.Left < left)
        results.Close()

        ' Start(Nothing) keeps the saved folder. Seven right answers of ten make 70 points, which
        ' still passes but gets the lesser praise.
        Start(Nothing)
        For i As Integer = 1 To 10
            Answer(i <= 7)
        Next
        Assert.Equal("よくがんばりました", Forms.Open7.Text1.Text)
        Assert.True(Forms.Open7.Command2.Visible)
        Forms.Open7.Close()
    End Sub

End Class
