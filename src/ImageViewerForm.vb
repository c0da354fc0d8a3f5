' Runs a two-choice picture quiz: clicking Image3 or Image4 checks the click against Sentak, plays
' a sound, adds to Tokuten and CorrectAnswers, moves the progress markers and draws a red circle
' or a blue cross on the overlay inside the clicked picture. Junbi is the shared gate: answer
' clicks are accepted only while it is 0, and Command1 acts only while it is 1. When Command1 is
' hidden, the click handler waits Interval milliseconds and then advances by itself. Load sets up
' the shared state, calls Update_ImgView and then ClipControl, whose recorded layout lets the
' Resize handler scale every control.
Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class Imgview
	Inherits System.Windows.Forms.Form

	Private Clipped As Boolean
	Private ctls As Collection
	Private clpScaleWidth As Double, clpScaleHeight As Double

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Command1 acts only after an answer has been marked; its body repeats the automatic
        ' advance in the image click handlers.
        If Junbi = 0 Then Exit Sub
        Junbi = 0
        Monsu = Monsu + 1
        ' With setChk2 set, Monsu goes back to 0 on every advance, so it never moves past the
        ' first value.
        If setChk2 = True Then Monsu = 0
        ' Both marks are hidden before the next pair is shown, so no circle or cross from the last
        ' answer stays visible.
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        Update_ImgView()
    End Sub

    Private Sub Imgview_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Def_path = My.Application.Info.DirectoryPath
        ' Adds a trailing backslash so file names can be appended directly, e.g. "C:\App" becomes
        ' "C:\App\".
        If Microsoft.VisualBasic.Right(Def_path, 1) <> "\" Then Def_path = Def_path + "\"
        Daisu = 0
        Junbi = 0
        Tokuten = 0
        Monsu = 0
        ' Milliseconds; the click handlers pass it to Thread.Sleep before advancing.
        Interval = 2000
        keishiki = 0
        PassingScore = 70
        setChk1 = True
        setChk2 = False
        ' Command1's visibility is fixed here from Dialog1's checkbox, and the click handlers read
        ' it to choose manual or automatic advance.
        If Dialog1.CheckBox1.Checked Then
            Command1.Visible = True
        Else
            Command1.Visible = False
        End If
        ' Once a PictureBox is a child of the image control, its Top and Left are measured inside
        ' that control; e.g. Image3 200 high and PictureBox1 100 high give Top 50.
        Image3.Controls.Add(PictureBox1)
        Image4.Controls.Add(PictureBox2)
        PictureBox1.Top = CInt((Image3.Height - PictureBox1.Height) / 2)
        PictureBox1.Left = CInt((Image3.Width - PictureBox1.Width) / 2)
        PictureBox2.Top = CInt((Image4.Height - PictureBox2.Height) / 2)
        PictureBox2.Left = CInt((Image4.Width - PictureBox2.Width) / 2)

        GetCurDir()
        ' The square's size and the three positions are read from the designer layout before
        ' anything moves; Label1_Change places pictures with ImageTop(Index) and ImageLeft(Index)
        ' for Index 1 to 3.
        SquareWidth = Image1.Width
        SquareHeight = Image1.Height
        ImageTop(1) = Image1.Top
        ImageLeft(1) = Image1.Left
        ImageTop(2) = Image3.Top
        ImageLeft(2) = Image3.Left

        ImageTop(3) = Image4.Top
        ImageLeft(3) = Image4.Left

        set_open()
        Open7.Show()
        ' DoEvents lets Open7 paint before the sleep blocks the UI thread for three seconds.
        Application.DoEvents()
        System.Threading.Thread.Sleep(3000)
        Open7.Close()
        ' Points SetDir's lists at the saved folder, as loading SetDir did in VB6.
        SetDir.SetDir_Load(Me, EventArgs.Empty)
        Update_ImgView()
        ' ClipControl runs last so the recorded layout is the finished one; until then Clipped is
        ' False and resizing changes nothing.
        ClipControl()
    End Sub


    Private Sub Image3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image3.Click
        Dim bm As System.Drawing.Bitmap
        Dim gr As System.Drawing.Graphics
        Dim pn As System.Drawing.Pen
        ' A value of 1 means the current pair is already answered, so further clicks are ignored
        ' until the next advance.
        If Junbi = 1 Then Exit Sub
        ' The mark from the last answer is replaced below.
        If Not PictureBox1.Image Is Nothing Then PictureBox1.Image.Dispose()
        ' Sentak 1 means the left picture is correct; Image4_Click checks for 2.
        If Sentak = 1 Then
            wave_play("smaru.wav", 0)
            Tokuten = Tokuten + 10
            CorrectAnswers = CorrectAnswers + 1
            ' Each correct answer moves Picture1 a tenth of the free width; e.g. Width 800 and
            ' Picture1.Width 50 give a step of 74.5, and after 3 answers Left = CInt(223.5) = 224.
            Picture1.Left = CInt(CorrectAnswers * ((Width - Picture1.Width - 5) / 10))
            ' Shape5 grows by the same number of steps, with 6 taken off instead of 5.
            Shape5.Width = CInt(CorrectAnswers * ((Width - Picture1.Width - 6) / 10))
            bm = New System.Drawing.Bitmap(PictureBox1.Width, PictureBox1.Height)
            gr = System.Drawing.Graphics.FromImage(bm)
            pn = New System.Drawing.Pen(System.Drawing.Color.Red, 5)
            ' The ellipse is inset 5 pixels, so it spans from 5 to Width - 5 of the overlay.
            gr.DrawEllipse(pn, 5, 5, PictureBox1.Width - 10, PictureBox1.Height - 10)
            gr.Dispose()

            PictureBox1.Image = bm
        Else
            wave_play("sbatu.wav", 0)
            bm = New System.Drawing.Bitmap(PictureBox1.Width, PictureBox1.Height)
            gr = System.Drawing.Graphics.FromImage(bm)
            pn = New System.Drawing.Pen(System.Drawing.Color.Blue, 5)
            gr.DrawLine(pn, 5, 5, PictureBox1.Width - 10, PictureBox1.Height - 10)
            gr.DrawLine(pn, PictureBox1.Width - 10, 5, 5, PictureBox1.Height - 10)
            gr.Dispose()
            PictureBox1.Image = bm
        End If
        ' Both branches create pn, so this one Dispose covers either mark.
        pn.Dispose()
        ' Junbi is set before the wait, so clicks handled by DoEvents during the sleep are
        ' rejected.
        Junbi = 1
        PictureBox1.Visible = True
        ' Hidden Command1 means automatic advance: the UI thread sleeps Interval ms, with DoEvents
        ' before and after so the mark is painted and queued input is handled.
        If Command1.Visible = False Then
            Application.DoEvents()
            System.Threading.Thread.Sleep(Interval)
            Application.DoEvents()
            Junbi = 0
            Monsu = Monsu + 1
            If setChk2 = True Then Monsu = 0
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            Update_ImgView()
        End If
    End Sub


    Private Sub Image4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image4.Click
        Dim bm As System.Drawing.Bitmap
        Dim gr As System.Drawing.Graphics
        Dim pn As System.Drawing.Pen

        If Junbi = 1 Then Exit Sub
        ' The mark from the last answer is replaced below.
        If Not PictureBox2.Image Is Nothing Then PictureBox2.Image.Dispose()
        ' Mirrors Image3_Click for the right-hand choice, with Sentak 2 marking it correct.
        If Sentak = 2 Then
            wave_play("smaru.wav", 0)
            Tokuten = Tokuten + 10
            CorrectAnswers = CorrectAnswers + 1
            Picture1.Left = CInt(CorrectAnswers * ((Width - Picture1.Width - 5) / 10))
            Shape5.Width = CInt(CorrectAnswers * ((Width - Picture1.Width - 6) / 10))

            bm = New System.Drawing.Bitmap(PictureBox2.Width, PictureBox2.Height)
            gr = System.Drawing.Graphics.FromImage(bm)
            pn = New System.Drawing.Pen(System.Drawing.Color.Red, 5)
            gr.DrawEllipse(pn, 5, 5, PictureBox2.Width - 10, PictureBox2.Height - 10)
            gr.Dispose()

            PictureBox2.Image = bm
        Else
            wave_play("sbatu.wav", 0)
            bm = New System.Drawing.Bitmap(PictureBox2.Width, PictureBox2.Height)
            gr = System.Drawing.Graphics.FromImage(bm)
            pn = New System.Drawing.Pen(System.Drawing.Color.Blue, 5)
            gr.DrawLine(pn, 5, 5, PictureBox2.Width - 10, PictureBox2.Height - 10)
            gr.DrawLine(pn, PictureBox2.Width - 10, 5, 5, PictureBox2.Height - 10)
            gr.Dispose()
            PictureBox2.Image = bm
        End If
        pn.Dispose()

        Junbi = 1
        PictureBox2.Visible = True
        If Command1.Visible = False Then
            Application.DoEvents()
            System.Threading.Thread.Sleep(Interval)
            Application.DoEvents()
            Junbi = 0
            Monsu = Monsu + 1
            If setChk2 = True Then Monsu = 0
            PictureBox1.Visible = False
            PictureBox2.Visible = False

            Update_ImgView()
        End If
    End Sub

    ''' <summary>
    ''' End stops the program at once, without the usual form closing events.
    ''' </summary>
    Public Sub ItemEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ItemEnd.Click
        End
    End Sub


    ''' <summary>
    ''' Loads Curdirs &amp; Label1.Text into Image1, measures it at natural size, converts that to
    ''' user units and fits it into the square at slot Index; Image1 is shown only in picture mode.
    ''' </summary>
    Private Sub Label1_Change(ByRef Index As Short)
        Dim iw, ih As Single
        Image1.Visible = False
        If Label1.Text <> "" Then
            Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
            If Not Image1.Image Is Nothing Then Image1.Image.Dispose()
            Image1.Image = System.Drawing.Image.FromFile(Curdirs & Label1.Text)
            ' Normal mode leaves the control's size as it was; it is set to the picture's, so the
            ' size measured below is the picture's.
            Image1.Size = Image1.Image.Size

            ' mmを取得
            iw = FromPixelsUserWidth(Image1.Width, 794, 794)
            ' Width and height use separate scale pairs, and the same pairs are used for every
            ' conversion back to pixels below.
            ih = FromPixelsUserHeight(Image1.Height, 573.853, 556)
            ImageWidth(Index) = iw : ImageHeight(Index) = ih
            ' An image that fits the square is centred at its own size. Otherwise the longer side
            ' is set to the square and the other keeps the picture's proportions; example: iw 400 and
            ' ih 200 with a 281 by 241 square give width 281 and height 281 * 200 / 400 = 140.5.
            If iw <= SquareWidth And ih <= SquareHeight Then
                Image1.Top = ToPixelsUserY(ImageTop(Index) + (SquareHeight - ih) / 2, 0, 573.853, 556)
                Image1.Left = ToPixelsUserX(ImageLeft(Index) + (SquareWidth - iw) / 2, 0, 794, 794)

            ElseIf iw >= ih Then

                Image1.Width = ToPixelsUserWidth(SquareWidth, 794, 794)
                Image1.Height = ToPixelsUserHeight((SquareWidth * ih / iw), 573.853, 556)
                ' The height is converted back from the rounded pixel value, so the centring uses
                ' the height actually set.
                Image1.Top = ToPixelsUserY(ImageTop(Index) + (SquareHeight - FromPixelsUserHeight(Image1.Height, 573.853, 556)) / 2, 0, 573.853, 556)
                Image1.Left = ToPixelsUserX(ImageLeft(Index), 0, 794, 794)

            Else


                Image1.Width = ToPixelsUserWidth((SquareHeight * iw / ih), 794, 794)
                Image1.Height = ToPixelsUserHeight(SquareHeight, 573.853, 556)
                Image1.Top = ToPixelsUserY(ImageTop(Index), 0, 573.853, 556)
                Image1.Left = ToPixelsUserX(ImageLeft(Index) + (SquareWidth - FromPixelsUserWidth(Image1.Width, 794, 794)) / 2, 0, 794, 794)
            End If
            ' StretchImage draws the picture at the box size just computed instead of its natural
            ' size.
            Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
            Image1.Visible = True
        Else
            Image1.Image = Nothing
        End If
        ' In text mode (keishiki 0) the picture stays hidden even when one was loaded.
        If keishiki = 0 Then Image1.Visible = False
    End Sub


    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub VScroll1_Change()
 
    End Sub

    Public Sub MenuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuEdit.Click

        Image3.Visible = True
        Image4.Visible = True

    End Sub

    Public Sub MenuFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuFile.Click

        Image3.Visible = True
        Image4.Visible = True

    End Sub


    ''' <summary>
    ''' Timer1 and Timer2 share ViewWidth, ViewLeft and PictureTop and take turns, with ViewLeft
    ''' choosing which one moves. Here Picture2 slides 30 px left per tick until it is fully past
    ''' the left edge; then Picture3 is moved up 120 and control passes to Timer2. From PictureTop
    ''' 300 the tops are 180, 60, then -60, and the timer stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If PictureTop < 0 Then Exit Sub

        If ViewLeft = 1 Then Exit Sub

        If ViewWidth < -Picture2.Width Then
            ViewLeft = 1
            PictureTop = PictureTop - 120
            Picture3.Top = PictureTop
            If PictureTop < 0 Then Timer1.Enabled = False

        Else
            ViewWidth = ViewWidth - 30
            Picture2.Left = ViewWidth

        End If
    End Sub


    ''' <summary>
    ''' Mirrors Timer1: Picture3 slides right until it passes the form's width, then Picture2 is
    ''' moved up and control passes back to Timer1.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        If PictureTop < 0 Then Exit Sub

        If ViewLeft = 0 Then Exit Sub

        If ViewWidth > Width Then
            ViewLeft = 0
            PictureTop = PictureTop - 120
            Picture2.Top = PictureTop
            If PictureTop < 0 Then Timer2.Enabled = False

        Else
            ViewWidth = ViewWidth + 30
            Picture3.Left = ViewWidth

        End If
    End Sub

    Private Sub フォルダの指定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォルダの指定ToolStripMenuItem.Click
        ' The current folder is read before SetDir is shown.
        GetCurDir()
        SetDir.Show()
    End Sub

    Private Sub 画像ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 画像ToolStripMenuItem.Click
        Label2.Visible = False
        Image1.Visible = True
        ' keishiki 1 is picture mode, which Label1_Change checks before hiding Image1.
        keishiki = 1
    End Sub

    Private Sub 文字ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文字ToolStripMenuItem.Click
        Label2.Visible = True
        Image1.Visible = False
        keishiki = 0
    End Sub

    Private Sub 終了ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了ToolStripMenuItem1.Click
        End
    End Sub

    Private Sub FW_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Dim ctl As ControlPlacement
        Dim fs As Integer
        Dim rx, ry As Double
        If Clipped = True Then
            ' An error on one control is skipped and the loop goes on with the rest.
            On Error Resume Next
            ' rx is the horizontal ratio (it scales Left and Width) and ry the vertical one (Top
            ' and Height). Example: 800 by 600 resized to 1200 by 600 gives rx = 1.5 and ry = 1.0.
            rx = Me.Width / clpScaleWidth
            ry = Me.Height / clpScaleHeight

            For Each ctl In ctls
                With ctl
                    .csControl.Top = .csTop * ry
                    .csControl.Left = .csLeft * rx
                    .csControl.Width = .csWidth * rx
                    .csControl.Height = .csHeight * ry

                    ' The font follows the smaller ratio so text fits the tighter direction; with
                    ' rx 1.5 and ry 1.0 the size stays csFontSize, rounded to a whole number in
                    ' fs.
                    If ry < rx Then
                        fs = .csFontSize * ry
                    Else
                        fs = .csFontSize * rx
                    End If
                    .csControl.Font = New System.Drawing.Font("MS UI Gothic", fs, System.Drawing.FontStyle.Regular)

                End With
            Next
            ' Positions that depend on CorrectAnswers or sit off screen are recomputed from the
            ' new width rather than scaled. PictureBox1 and PictureBox2 sit inside Image3 and
            ' Image4, so they are not among the recorded controls and are centred again here.
            Picture1.Left = CInt(CorrectAnswers * ((Width - Picture1.Width - 5) / 10))
            Picture2.Left = Width + 5
            Picture3.Left = -Picture3.Width - 5
            Shape5.Width = CInt(CorrectAnswers * ((Width - Picture1.Width - 6) / 10))
            PictureBox1.Top = CInt((Image3.Height - PictureBox1.Height) / 2)
            PictureBox1.Left = CInt((Image3.Width - PictureBox1.Width) / 2)
            PictureBox2.Top = CInt((Image4.Height - PictureBox2.Height) / 2)
            PictureBox2.Left = CInt((Image4.Width - PictureBox2.Width) / 2)
        End If
    End Sub

    ''' <summary>
    ''' Records each control's bounds and font size together with the form's size, and each call
    ''' replaces the earlier record. Me.Controls holds only the form's direct children, so controls
    ''' moved inside Image3 or Image4 are not recorded.
    ''' </summary>
    Private Function ClipControl()
        On Error Resume Next
        Dim ctl As System.Windows.Forms.Control
        Dim buf As ControlPlacement
        ctls = New Collection
        clpScaleWidth = Me.Width
        clpScaleHeight = Me.Height
        For Each ctl In Me.Controls
            buf = New ControlPlacement
            With buf
                .csControl = ctl
                .csLeft = ctl.Left
                .csTop = ctl.Top
                .csWidth = ctl.Width
                .csHeight = ctl.Height
                .csFontSize = ctl.Font.Size
            End With
            ctls.Add(buf)
        Next
        ' Setting Clipped last means FW_Resize scales only once the record is complete.
        Clipped = True
    End Function

    Private Sub 設定ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定ToolStripMenuItem1.Click
        Dialog1.Show()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
