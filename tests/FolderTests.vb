''' <summary>
''' These tests drive the folder dialog SetDir from Imgview's menu and check what reaches
''' readset.txt, Curdirs and the question shown. Each test calls Start first, which writes the saved
''' folder and reopens the main form. The Match collection keeps these classes from running side by
''' side, because they share that file and the program's module-level state.
''' </summary>
<Collection("Match")>
Public Class FolderTests

    <Fact>
    Public Sub FolderChosenWithOkGivesTheQuestionsAfterARestart()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Dim folder As String = MakeFolder("どうぶつ", "うま", "うし")
        Forms.Imgview.フォルダの指定ToolStripMenuItem.PerformClick()
        Forms.SetDir.Dir1.Path = folder
        Forms.SetDir.Command1.PerformClick()
        ' The saved folder ends in a backslash and is stored in Shift JIS, the same encoding Start
        ' writes.
        Assert.Equal(folder & "\", IO.File.ReadAllText("readset.txt", Text.Encoding.GetEncoding("shift_jis")))
        ' Label2 holds a picture's name without its extension, so a new question came from the
        ' folder just chosen.
        Assert.Contains(Forms.Imgview.Label2.Text, {"うま", "うし"})

        Forms.SetDir.Close()
        ' Nothing leaves readset.txt as OK wrote it, so this checks that the choice survives a
        ' restart of the main form.
        Start(Nothing)
        Assert.Equal(folder & "\", Curdirs)
        Assert.Contains(Forms.Imgview.Label2.Text, {"うま", "うし"})
        Assert.True(Forms.Imgview.Image3.Visible And Forms.Imgview.Image4.Visible)
    End Sub

    <Fact>
    Public Sub CancelGoesBackToTheOldFolder()
        Dim folder As String = MakeFolder("quiz", "いぬ", "ねこ", "とり")
        Start(folder)
        Forms.Imgview.フォルダの指定ToolStripMenuItem.PerformClick()
        Forms.SetDir.Dir1.Path = MakeFolder("どうぶつ", "うま", "うし")
        Forms.SetDir.Command2.PerformClick()
        Assert.Equal(folder & "\", Curdirs)
        ' File1 lists the old folder's three pictures again, not the new folder's two.
        Assert.Equal(3, Forms.SetDir.File1.Items.Count)
        Assert.Equal(folder & "\", IO.File.ReadAllText("readset.txt", Text.Encoding.GetEncoding("shift_jis")))
    End Sub

    ' A drive with no disk asks for one, then the lists go back to the drive they were on.
    <Fact>
    Public Sub DriveWithNoDiskGoesBackToTheOldDrive()
        Start(MakeFolder("quiz", "いぬ", "ねこ", "とり"))
        Forms.Imgview.フォルダの指定ToolStripMenuItem.PerformClick()
        Dim drive As String = Forms.SetDir.Drive1.Drive
        ' A path that doesn't exist, added as the last drive, stands for a drive with no disk.
        Forms.SetDir.Drive1.Items.Add(IO.Path.Combine(IO.Path.GetTempPath(), "match-tests", "no disk"))
        ' Choosing that drive shows a message box that waits for the user. This timer ticks inside
        ' the box's message loop and closes it after 300 ms, so the selection below can return.
        Using ok As New Timer With {.Interval = 300, .Enabled = True}
            AddHandler ok.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.GetType().Name = "MessageBoxForm" Then f.Close() : Exit For
                                    Next
                                End Sub
            Forms.SetDir.Drive1.SelectedIndex = Forms.SetDir.Drive1.Items.Count - 1
        End Using
        ' The drive list is set back to the drive it showed before the failed choice.
        Assert.Equal(drive, Forms.SetDir.Drive1.Drive)
        Forms.SetDir.Close()
    End Sub

    ' A saved folder that no longer exists and a folder of one picture give no question and no error.
    <Fact>
    Public Sub MissingFolderAndSinglePictureAreHarmless()
        Start(IO.Path.Combine(IO.Path.GetTempPath(), "match-tests", "gone"))
        ' A saved folder that is gone falls back to the current directory, with the backslash
        ' added.
        Assert.Equal(CurDir() & "\", Curdirs)
        Forms.Imgview.フォルダの指定ToolStripMenuItem.PerformClick()
        Forms.SetDir.Dir1.Path = MakeFolder("one", "いぬ")
        Forms.SetDir.Command1.PerformClick()
        Assert.False(Forms.Imgview.Image3.Visible)
        ' With a single picture there is no pair to ask about; Junbi ends at 1.
        Assert.Equal(1, Junbi)
    End Sub

End Class
