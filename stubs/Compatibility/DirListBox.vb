' Stand-in for the VB6 compatibility library's DirListBox: lists the subfolders of Path, with
' ".." to go up; a double-click opens the folder and raises Change.
Public Class DirListBox
    Inherits ListBox

    Private _path As String = CurDir()

    Public Event Change As EventHandler

    Public Property Path() As String
        Get
            Return _path
        End Get
        Set(ByVal value As String)
            ' Takes Windows paths ("pics\") too; throws when the folder can't be opened, before
            ' anything is changed.
            value = value.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            Dim folders() As String = System.IO.Directory.GetDirectories(value)
            _path = System.IO.Path.GetFullPath(value)
            If _path <> System.IO.Path.GetPathRoot(_path) Then _path = _path.TrimEnd(System.IO.Path.DirectorySeparatorChar)
            Items.Clear()
            If System.IO.Directory.GetParent(_path) IsNot Nothing Then Items.Add("..")
            For Each folder As String In folders
                Items.Add(System.IO.Path.GetFileName(folder))
            Next
            RaiseEvent Change(Me, EventArgs.Empty)
        End Set
    End Property

    Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
        MyBase.OnDoubleClick(e)
        If SelectedItem IsNot Nothing Then
            Path = System.IO.Path.GetFullPath(System.IO.Path.Combine(_path, CStr(SelectedItem)))
        End If
    End Sub

End Class
