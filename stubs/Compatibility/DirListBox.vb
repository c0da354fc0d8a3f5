' Stand-in for the VB6 compatibility library's DirListBox: lists the open folder and those above
' it, then its subfolders, indented by depth; a double-click opens one and raises Change.
Public Class DirListBox
    Inherits ListBox

    Private _path As String = CurDir()
    Private ReadOnly folders As New List(Of String)

    Public Event Change As EventHandler

    Public Property Path() As String
        Get
            Return _path
        End Get
        Set(ByVal value As String)
            ' Takes Windows paths ("pics\") too; throws when the folder can't be opened, before
            ' anything is changed.
            value = value.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            Dim subfolders() As String = System.IO.Directory.GetDirectories(value)
            Array.Sort(subfolders)
            _path = System.IO.Path.GetFullPath(value)
            If _path <> System.IO.Path.GetPathRoot(_path) Then _path = _path.TrimEnd(System.IO.Path.DirectorySeparatorChar)
            folders.Clear()
            Dim d As New System.IO.DirectoryInfo(_path)
            Do While d IsNot Nothing
                folders.Insert(0, d.FullName)
                d = d.Parent
            Loop
            Dim open As Integer = folders.Count - 1
            folders.AddRange(subfolders)
            Items.Clear()
            For i As Integer = 0 To folders.Count - 1
                Dim name As String = System.IO.Path.GetFileName(folders(i))
                Items.Add(Space(2 * Math.Min(i, open + 1)) & If(name = "", folders(i), name))
            Next
            SelectedIndex = open
            RaiseEvent Change(Me, EventArgs.Empty)
        End Set
    End Property

    Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
        MyBase.OnDoubleClick(e)
        If SelectedIndex >= 0 Then Path = folders(SelectedIndex)
    End Sub

End Class
