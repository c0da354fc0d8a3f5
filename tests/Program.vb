' Starts the program's forms as Match does and drives them through their controls' events.
Friend Module Program

    Public ReadOnly Property Forms As Global.Match.My.MyProject.MyForms
        Get
            Return Global.Match.My.MyProject.Forms
        End Get
    End Property

    ' A folder under the temp folder holding a blank picture for each word.
    Public Function MakeFolder(ByVal name As String, ByVal ParamArray words() As String) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "match-tests", name)
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        IO.Directory.CreateDirectory(folder)
        For Each word As String In words
            Using bm As New Drawing.Bitmap(40, 30)
                bm.Save(IO.Path.Combine(folder, word & ".jpg"), Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Return folder
    End Function

    ' Saves the folder as SetDir does, unless it is Nothing, then starts the program: its main
    ' form loaded and shown.
    Public Sub Start(ByVal folder As String)
        If folder IsNot Nothing Then IO.File.WriteAllText("readset.txt", folder & "\", Text.Encoding.GetEncoding("shift_jis"))
        If Forms.Imgview IsNot Nothing Then Forms.Imgview.Close()
        CorrectAnswers = 0 ' as in a new process; Load resets the rest
        Forms.Imgview.Show()
        Settle()
    End Sub

    ' Lets the pictures load, as the time between a child's clicks does: Mono loads an
    ' ImageLocation asynchronously and refuses a new one while the last is loading.
    Public Sub Settle()
        Dim until As Date = Now.AddMilliseconds(200)
        Do While Now < until
            Application.DoEvents()
        Loop
    End Sub

    ' Raises a control's Click event, as a click of the mouse does.
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Clicks the right or the wrong picture, then つぎへ.
    Public Sub Answer(ByVal right As Boolean)
        Click(If(right, AnswerPicture(), WrongPicture()))
        Forms.Imgview.Command1.PerformClick()
        Settle()
    End Sub

    ' The answer picture and the other one, as Update_ImgView placed them (Sentak).
    Public Function AnswerPicture() As PictureBox
        Return If(Sentak = 1, Forms.Imgview.Image3, Forms.Imgview.Image4)
    End Function

    Public Function WrongPicture() As PictureBox
        Return If(Sentak = 1, Forms.Imgview.Image4, Forms.Imgview.Image3)
    End Function

End Module
