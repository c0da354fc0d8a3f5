Option Strict Off
Option Explicit On
Friend Class Open7
	Inherits System.Windows.Forms.Form

	' もういちど (after a failing score): a fresh quiz from 0.
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Tokuten = 0
		Monsu = 0
		CorrectAnswers = 0
		Imgview.Picture1.Left = 0
		Imgview.Shape5.Width = 0
		Me.Close()
		Call Update_ImgView()
	End Sub

	' おわり (after a pass) ends the program, as the 終了 menu does.
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		End
	End Sub
End Class
