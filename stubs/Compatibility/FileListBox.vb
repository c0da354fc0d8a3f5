' Stand-in for the VB6 compatibility library's FileListBox: the names of the files in Path
' that match Pattern ("*.JPG;*.BMP", without regard to case).
Public Class FileListBox
    Inherits ListBox

    Private _path As String = CurDir()
    Private _pattern As String = "*.*"

    Public Sub New()
        Sorted = True
    End Sub

    Public Property Path() As String
        Get
            Return _path
        End Get
        Set(ByVal value As String)
            _path = value.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            ListFiles()
        End Set
    End Property

    Public Property Pattern() As String
        Get
            Return _pattern
        End Get
        Set(ByVal value As String)
            _pattern = value
            ListFiles()
        End Set
    End Property

    Private Sub ListFiles()
        Items.Clear()
        ' Hidden and system files are listed too; the library's FileListBox leaves them out by
        ' default.
        For Each file As String In System.IO.Directory.GetFiles(_path)
            Dim name As String = System.IO.Path.GetFileName(file)
            For Each pat As String In _pattern.Split(";"c)
                If LCase(name) Like LCase(Trim(pat)) Then
                    Items.Add(name)
                    Exit For
                End If
            Next
        Next
    End Sub

End Class
