' Holds the shared quiz state and the routines that run it: GetCurDir loads the saved picture
' folder into Curdirs, Update_ImgView shows two different random files from the SetDir list and
' picks one as the answer, and owari shows the score on Open7 once Monsu reaches 10. The forms
' read and write these module fields. Every image path is Curdirs followed by a bare file name, so
' Curdirs must end in a backslash.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module Module1


	Public PictName(Maxfiles) As String
	Public Curdirs As String
	Public Namae As String
	Public OldDirs As String
	Public OldDrive As String
	Public SquareWidth As Short
	Public SquareHeight As Short
	Public Selcel As Short
	Public Daisu As Short
	Public Sentak As Short
	Public Def_path As String
	Public CorrectAnswers As Short
	Public Junbi As Short
	Public Tokuten As Short
	Public Monsu As Short
	Public ViewWidth, PictureTop, ViewLeft As Short
	Public keishiki As Short
	Public Interval As Integer
	Public PassingScore As Integer
	Public setChk1 As Boolean
	Public setChk2 As Boolean
	Public FileContents As String
	
	Public Const Maxfiles As Short = 32000
	Public Const MaxCel As Short = 3
	
	Public ImageTop(MaxCel) As Single
	Public ImageLeft(MaxCel) As Single
	Public ImageWidth(MaxCel) As Single
	Public ImageHeight(MaxCel) As Single
	
	Public Const SND_ASYNC As Short = &H1S '非同期再生（演奏終了を待たずにVBのコードを実行）
	Public Const SND_SYNC As Short = &H0S '同期再生（演奏終了までVBのコードをストップ）
	
	Public Declare Function sndPlaySound Lib "winmm.dll" Alias "sndPlaySoundA" (ByVal lpszSoundName As String, ByVal uFlags As Integer) As Integer
	
	Private Declare Function SetWindowPos Lib "user32" (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
	
	
	''' <summary>
	''' Makes the window topmost; SWP_NOSIZE Or SWP_NOMOVE makes SetWindowPos ignore the zero
	''' position and size.
	''' </summary>
	Public Sub SetWindowTop(ByRef hWnd As Integer)
		Const SWP_NOSIZE As Integer = &H1
		Const SWP_NOMOVE As Integer = &H2
		Const HWND_TOPMOST As Integer = -1
		Const HWND_NOTOPMOST As Integer = -2
		
		SetWindowPos(hWnd, HWND_TOPMOST, 0, 0, 0, 0, SWP_NOSIZE Or SWP_NOMOVE)
	End Sub
	
	
	''' <summary>
	''' Reads all of readset.txt from the working directory as Shift_JIS, so any trailing line break
	''' would become part of Curdirs.
	''' </summary>
	Public Sub GetCurDir()
		Dim textstream As System.IO.StreamReader
		textstream = New System.IO.StreamReader("readset.txt", System.Text.Encoding.GetEncoding("shift_jis"))
		
		FileContents = textstream.ReadToEnd
		Curdirs = FileContents
		
		textstream.Close()
	End Sub
	
	
	Public Sub set_open()
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		' Centers Open7 on the primary screen; for example, a 1920-pixel screen and a 400-pixel
		' form give a left edge of 760.
		Open7.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Open7.Width)) / 2)
		Open7.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Open7.Height)) / 2)
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
		Open7.Text = ""  'スコア用
	End Sub
	
	
	Public Sub Update_ImgView()
		Dim i, j, Cpnt, mIdx2 As Short
		Dim Idx1, Idx2 As Integer
		
		' Hidden first so the last round's pictures do not linger if the routine exits early.
		Imgview.Image3.Visible = False
		Imgview.Image4.Visible = False
		Imgview.Image1.Visible = False
		
		If Monsu = 10 Then owari() : Exit Sub
		
		If SetDir.File1.Items.Count = 0 Then Exit Sub
		
		For i = 0 To SetDir.File1.Items.Count - 1
			PictName(i) = ""
		Next
		
		' After this loop j equals the file count, which the checks below use.
		For j = 0 To SetDir.File1.Items.Count - 1
			PictName(j) = SetDir.File1.Items(j)
		Next
		
		If j = 0 Then mIdx2 = 3 Else mIdx2 = j
		
		' With fewer than two files no distinct pair exists, so Junbi becomes 1 and the routine
		' stops; this also keeps the Do loop below from spinning forever.
		If j < 2 Then Junbi = 1 Else Junbi = 0
		
		If j < 2 Then Exit Sub
		
		
		Randomize()
		' Int(n * Rnd + 1) - 1 gives an index from 0 to n - 1, so 5 files and Rnd = 0.63 give
		' index 3; Idx2 is redrawn until it differs.
		Idx1 = Int(mIdx2 * Rnd + 1) - 1
		Do
			Randomize()
			Idx2 = Int(mIdx2 * Rnd + 1) - 1
		Loop While Idx1 = Idx2
		
		Imgview.Label3.Text = PictName(Idx1)
		Imgview.Label4.Text = PictName(Idx2)
		' Sentak is 1 or 2 and chooses whether the Label3 or the Label4 picture is the answer.
		Sentak = Int(2 * Rnd + 1)
		
		If j = 0 Then Exit Sub
		
		' Label2 gets the answer's name up to its first dot, and Image1 repeats the answer picture
		' but is shown only when keishiki is 1.
		If Sentak = 1 Then
			Namae = PictName(Idx1)
			Cpnt = InStr(Namae, ".")
			Imgview.Label2.Text = Left(Namae, Cpnt - 1)
			Imgview.Label1.Text = PictName(Idx1)
			
			If Imgview.Label3.Text <> "" Then
				Imgview.Image3.ImageLocation = Curdirs & Imgview.Label3.Text
				Imgview.Image3.Visible = True
				
				Imgview.Image1.ImageLocation = Curdirs & Imgview.Label3.Text
				If keishiki = 1 Then Imgview.Image1.Visible = True
			Else
				Imgview.Image3.Image = Nothing
			End If
			
			If Imgview.Label4.Text <> "" Then
				Imgview.Image4.ImageLocation = Curdirs & Imgview.Label4.Text
				Imgview.Image4.Visible = True
			Else
				Imgview.Image4.Image = Nothing
			End If
		Else
			Namae = PictName(Idx2)
			Cpnt = InStr(Namae, ".")
			Imgview.Label2.Text = Left(Namae, Cpnt - 1)
			Imgview.Label1.Text = PictName(Idx2)
			
			If Imgview.Label3.Text <> "" Then
				Imgview.Image3.ImageLocation = Curdirs & Imgview.Label3.Text
				Imgview.Image3.Visible = True
			Else
				Imgview.Image3.Image = Nothing
			End If
			
			If Imgview.Label4.Text <> "" Then
				Imgview.Image4.ImageLocation = Curdirs & Imgview.Label4.Text
				Imgview.Image4.Visible = True
				
				Imgview.Image1.ImageLocation = Curdirs & Imgview.Label4.Text
				If keishiki = 1 Then Imgview.Image1.Visible = True
			Else
				Imgview.Image4.Image = Nothing
			End If
		End If
	End Sub
	
	
	Public Sub owari()
		Imgview.Picture2.Enabled = False
		Imgview.Picture3.Enabled = False
		
		' The ending animation runs only when the score is at or above PassingScore.
		If Tokuten < PassingScore Then
		Else
			Imgview.Picture1.Visible = False
			Imgview.Shape5.Visible = False
			Imgview.Picture2.Top = Imgview.Height - (Imgview.Picture2.Height * 1.5)
			ViewWidth = Imgview.Width
			ViewLeft = 0
			PictureTop = Imgview.Height - (Imgview.Picture2.Height * 1.5)
			Imgview.Picture2.Visible = True
			Imgview.Picture3.Visible = True
			Call wave_play("goal.wav", 0)
			Imgview.Timer1.Enabled = True
			Imgview.Timer2.Enabled = True
		End If
		
		Call set_open()
		
		Open7.Label1.Visible = False
		Open7.Label4.Visible = False
		Open7.Label5.Visible = False
		Open7.Label2.Text = CStr(Tokuten)
		Open7.Label2.Visible = True
		Open7.Label3.Visible = True
		' A score of 100 or a passing score shows Command2, and any lower score shows Command1.
		If Tokuten = 100 Then
			Open7.Text1.Text = "たいへんよくできました"
			Open7.Command2.Visible = True
		ElseIf Tokuten >= PassingScore Then
			Open7.Text1.Text = "よくがんばりました"
			Open7.Command2.Visible = True
		Else
			Open7.Text1.Text = "ざんねんでした"
			Open7.Command1.Visible = True
		End If
		Open7.Text1.Visible = True
		
		SetWindowTop(Open7.Handle.ToInt32)
		
		Open7.Show()
	End Sub
	
	
	''' <summary>
	''' When sw is 0 the sound plays and the call returns at once; any other value blocks until the
	''' sound ends.
	''' </summary>
	Public Sub wave_play(ByRef fnm As String, ByRef sw As Short) 'ｳｪｲﾌﾞﾌｧｲﾙの再生
		If sw = 0 Then
			sndPlaySound(Def_path & fnm, SND_ASYNC)
		Else
			sndPlaySound(Def_path & fnm, SND_SYNC)
		End If
	End Sub
End Module
