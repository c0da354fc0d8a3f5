''' <summary>
''' Dialog1 copies the shared flags setChk1 and setChk2 into its two check boxes on load. It writes
''' them back only on OK, where setChk1 also shows or hides Imgview's Command1 at once. Cancel
''' closes the dialog and leaves both flags as they were.
''' </summary>
Public Class Dialog1

    ' Opened again, the boxes show the settings in force.
    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = setChk1
        CheckBox2.Checked = setChk2
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        setChk1 = CheckBox1.Checked
        setChk2 = CheckBox2.Checked
        ' The new value reaches the open main form at once, without waiting for its next question.
        Imgview.Command1.Visible = setChk1
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
