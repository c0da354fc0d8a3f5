' Stand-in for the VB6 compatibility library's DriveListBox: the machine's drives (mount
' points here), starting at the drive of the current directory.
Public Class DriveListBox
    Inherits ComboBox

    Public Sub New()
        DropDownStyle = ComboBoxStyle.DropDownList
        For Each d As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
            Items.Add(d.Name)
        Next
        Drive = CurDir()
    End Sub

    ' Setting it selects the drive that holds the given path.
    Public Property Drive() As String
        Get
            Return CStr(SelectedItem)
        End Get
        Set(ByVal value As String)
            Dim best As Integer = -1
            Dim path As String = value.Replace("\"c, "/"c).TrimEnd("/"c) & "/"
            For i As Integer = 0 To Items.Count - 1
                Dim root As String = CStr(Items(i)).Replace("\"c, "/"c).TrimEnd("/"c) & "/"
                If path.StartsWith(root, StringComparison.OrdinalIgnoreCase) AndAlso (best < 0 OrElse Len(CStr(Items(i))) > Len(CStr(Items(best)))) Then best = i
            Next
            If best < 0 Then Throw New System.IO.DriveNotFoundException(value)
            SelectedIndex = best
        End Set
    End Property

End Class
