''' <summary>
''' These tests check Dialog1 through Imgview's 設定 menu. Clearing CheckBox1 hides つぎへ, so an answer
''' moves on by itself. CheckBox2 keeps the quiz going past ten questions, and Cancel leaves setChk1
''' and setChk2 as they were.
''' </summary>
<Collection("Match")>
Public Class SettingsTests

    ' Opens 設定 > 設定, sets the two boxes and leaves with OK or Cancel.
    Private Sub Settings(ByVal showNext As Boolean, ByVal repeat As Boolean, ByVal ok As Boolean)
        Forms.Imgview.設定ToolStripMenuItem1.PerformClick()
        Dim dialog = Forms.Dialog1
        dialog.CheckBox1.Checked = showNext
        dialog.CheckBox2.Checked = repeat
        ' PerformClick runs the same handler as a click on the button, so OK saves the boxes and
        ' Cancel saves nothing.
        If ok Then dialog.OK_Button.PerformClick() Else dialog.Cancel_Button.PerformClick()
    End Sub

    <Fact>
    Public Sub WithoutNextTheQuizMovesOnByItself()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Settings(False, False, True)
        Assert.False(Forms.Imgview.Command1.Visible)
        Click(AnswerPicture())
        ' With つぎへ hidden, the answer alone moves on to the next question: Monsu is 1 and both
        ' marks are gone.
        Assert.Equal(1, Monsu)
        Assert.False(Forms.Imgview.PictureBox1.Visible Or Forms.Imgview.PictureBox2.Visible)
        Forms.Imgview.設定ToolStripMenuItem1.PerformClick()
        ' Opened again, the dialog shows the value that OK saved.
        Assert.False(Forms.Dialog1.CheckBox1.Checked)
        Forms.Dialog1.Cancel_Button.PerformClick()
    End Sub

    <Fact>
    Public Sub RepeatKeepsTheQuizGoingPastTen()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Settings(True, True, True)
        For i As Integer = 1 To 11
            Answer(True)
        Next
        ' After eleven right answers, Monsu has come round to 0 again, Tokuten has kept adding 10
        ' each time (110 in all), and a new question is shown.
        Assert.Equal(0, Monsu)
        Assert.Equal(110, Tokuten)
        Assert.True(Forms.Imgview.Image3.Visible)
    End Sub

    <Fact>
    Public Sub CancelChangesNothing()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Settings(False, True, False)
        ' Cancel wrote nothing back, so the flags still show つぎへ and have no repeat.
        Assert.True(setChk1 And Not setChk2)
        Assert.True(Forms.Imgview.Command1.Visible)
    End Sub

End Class
