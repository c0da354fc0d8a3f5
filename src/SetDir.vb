' Lets the user pick the picture folder and then returns to Imgview. Dir1_Change keeps Curdirs in
' step with the folder. Command1 saves it for GetCurDir and draws a new pair, and Command2
' restores OldDrive and OldDirs.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Friend Class SetDir
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim textstream As System.IO.StreamWriter
		
		' Written in Shift_JIS with no line break, so GetCurDir reads back exactly the path
		' prefix.
		textstream = New System.IO.StreamWriter("readset.txt", False, System.Text.Encoding.GetEncoding("shift_jis"))
		textstream.Write(Curdirs)
		
		textstream.Close()
		
		
		
		' The confirmed folder becomes the point Command2 returns to.
		OldDrive = Drive1.Drive
		OldDirs = Dir1.Path
		
		Imgview.PictureBox1.Visible = False
		Imgview.PictureBox2.Visible = False
		
		Me.Hide()
		Imgview.Show()
		Call Update_ImgView()
	End Sub
	
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		Drive1.Drive = OldDrive
		Dir1.Path = OldDirs
		File1.Path = Dir1.Path
		
		Me.Hide()
		Imgview.Show()
	End Sub
	
	
	Private Sub Dir1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Dir1.Change
		File1.Path = Dir1.Path
		Curdirs = Dir1.Path
		' C:\pics becomes C:\pics\, while C:\ is left as it is.
		If VB.Right(Curdirs, 1) <> "\" Then
			Curdirs = Curdirs & "\"
		End If
	End Sub
	
	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged
        On Error GoTo DrvErrHandler
        Dir1.Path = Drive1.Drive
        Exit Sub
' On an unreadable drive, the drive list is reset from Dir1.Path and Resume Next continues at Exit
' Sub.
DrvErrHandler: MsgBox("ディスクをセットしてください", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ドライブエラー") 'ドライブ選定エラー
        Drive1.Drive = Dir1.Path
        Resume Next
	End Sub
	
	Friend Sub SetDir_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		On Error GoTo Cr_Err
		
		Dir1.Path = Curdirs
		OldDrive = Drive1.Drive
		OldDirs = Dir1.Path
        Exit Sub
' If the saved Curdirs is not a usable folder, the lists fall back to the current directory.
Cr_Err:   'カレントdir無しの時
        Dir1.Path = CurDir()
		OldDrive = Drive1.Drive
		OldDirs = Dir1.Path
		
	End Sub
	
	Private Sub Dir1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dir1.SelectedIndexChanged
		
	End Sub
End Class
