''' <summary>
''' These tests check one question's cycle on Imgview: clicking a picture scores it and shows a
''' mark, つぎへ (Command1) moves on, the 画像 and 文字 menus choose how the answer is shown, and a resize
''' scales the controls. Sentak tells which of Image3 and Image4 holds the answer, and AnswerPicture
''' and WrongPicture follow it.
''' </summary>
<Collection("Match")>
Public Class QuizTests

    <Fact>
    Public Sub RightAnswerScoresAndMovesTheMarkerWrongOneDoesNot()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Dim view = Forms.Imgview
        Click(AnswerPicture())
        ' A right answer is worth 10 points.
        Assert.Equal(10, Tokuten)
        ' The mark shows over the picture clicked: PictureBox1 goes with Image3 and PictureBox2
        ' with Image4.
        Assert.True(If(Sentak = 1, view.PictureBox1, view.PictureBox2).Visible)
        ' The marker Picture1 moves right from 0 and the bar Shape5 widens.
        Assert.True(view.Picture1.Left > 0 And view.Shape5.Width > 1)
        ' Once answered, the pictures take no more clicks.
        Click(WrongPicture())
        Assert.Equal(10, Tokuten)
        Assert.False(If(Sentak = 1, view.PictureBox2, view.PictureBox1).Visible)

        ' On the second question a wrong click leaves the score, CorrectAnswers and the marker as
        ' they were, and only shows the mark over the picture clicked.
        Dim left As Integer = view.Picture1.Left
        view.Command1.PerformClick()
        Click(WrongPicture())
        Assert.Equal(10, Tokuten)
        Assert.Equal(1, CorrectAnswers)
        Assert.Equal(left, view.Picture1.Left)
        Assert.True(If(Sentak = 1, view.PictureBox2, view.PictureBox1).Visible)
    End Sub

    <Fact>
    Public Sub NextMovesOnOnlyAfterAnAnswer()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Dim view = Forms.Imgview
        view.Command1.PerformClick()
        ' つぎへ before any answer does nothing, so Monsu stays 0.
        Assert.Equal(0, Monsu)
        Click(WrongPicture())
        view.Command1.PerformClick()
        Assert.Equal(1, Monsu)
        ' Moving on hides both marks and shows a new pair of pictures.
        Assert.False(view.PictureBox1.Visible Or view.PictureBox2.Visible)
        Assert.True(view.Image3.Visible And view.Image4.Visible)
    End Sub

    <Fact>
    Public Sub PictureModeShowsTheAnswerPictureTextModeItsWord()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Dim view = Forms.Imgview
        view.画像ToolStripMenuItem.PerformClick()
        Answer(True)
        Assert.False(view.Label2.Visible)
        Assert.True(view.Image1.Visible)
        ' In picture mode, Image1 shows the same file as the answer picture.
        Assert.Equal(AnswerPicture().ImageLocation, view.Image1.ImageLocation)

        view.文字ToolStripMenuItem.PerformClick()
        Answer(True)
        Assert.True(view.Label2.Visible)
        Assert.False(view.Image1.Visible)
    End Sub

    <Fact>
    Public Sub ResizeScalesTheControls()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Dim view = Forms.Imgview
        Dim width As Integer = view.Label2.Width, left As Integer = view.Image4.Left
        view.Width = view.Width * 3 \ 2
        ' Widening the form by half scales sizes and positions by the same factor; the 2 pixels
        ' allow for rounding.
        Assert.InRange(view.Label2.Width, width * 3 \ 2 - 2, width * 3 \ 2 + 2)
        Assert.InRange(view.Image4.Left, left * 3 \ 2 - 2, left * 3 \ 2 + 2)
        ' PictureBox2's Left is half of what Image4's width exceeds its own, which keeps it
        ' centred across Image4's width.
        Assert.Equal(CInt((view.Image4.Width - view.PictureBox2.Width) / 2), view.PictureBox2.Left)
    End Sub

End Class
