' Stand-in for DriveListBox, DirListBox and FileListBox of Microsoft.VisualBasic.Compatibility.VB6
' (the VB6 compatibility library, which can't be had here): plain Windows Forms lists of this
' machine's drives (on Linux its mount points), of the folders under a path and of its files.
Imports System.IO
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Dim current As String = Path.GetPathRoot(Directory.GetCurrentDirectory())
            For Each d As DriveInfo In DriveInfo.GetDrives()
                If d.IsReady AndAlso (d.DriveType = DriveType.Fixed OrElse d.DriveType = DriveType.Removable OrElse d.Name = current) Then Items.Add(d.Name)
            Next
            Drive = current
        End Sub

        Public Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
            Set(ByVal value As String)
                If Not Items.Contains(value) Then Items.Add(value)
                SelectedItem = value
            End Set
        End Property
    End Class

    Public Class DirListBox
        Inherits ListBox

        Private Const Up As String = ".."
        Private current As String

        Public Event Change As EventHandler

        Public Sub New()
            Path = Directory.GetCurrentDirectory()
        End Sub

        ' The folder shown, with no trailing separator (but for a root); setting it lists its folders.
        Public Property Path() As String
            Get
                Return current
            End Get
            Set(ByVal value As String)
                Dim full As String = IO.Path.GetFullPath(value)
                If full.Length > 1 AndAlso full <> IO.Path.GetPathRoot(full) Then full = full.TrimEnd(IO.Path.DirectorySeparatorChar)
                If Not Directory.Exists(full) Then Throw New DirectoryNotFoundException("Path not found: " & value)
                current = full
                Items.Clear()
                ' This stub puts a ".." entry above the subfolders, whereas the compatibility
                ' DirListBox shows the path's parent folders as tree levels above them.
                If IO.Path.GetPathRoot(full) <> full Then Items.Add(Up)
                For Each d As String In Directory.GetDirectories(full).OrderBy(Function(s) s)
                    Items.Add(IO.Path.GetFileName(d))
                Next
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedItem Is Nothing Then Return
            If CStr(SelectedItem) = Up Then
                Path = Directory.GetParent(current).FullName
            Else
                Path = IO.Path.Combine(current, CStr(SelectedItem))
            End If
        End Sub
    End Class

    Public Class FileListBox
        Inherits ListBox

        Private current As String = Directory.GetCurrentDirectory()
        Private filter As String = "*.*"

        Public Property Path() As String
            Get
                Return current
            End Get
            Set(ByVal value As String)
                current = value
                Refill()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return filter
            End Get
            Set(ByVal value As String)
                filter = value
                Refill()
            End Set
        End Property

        Private Sub Refill()
            Items.Clear()
            If Not Directory.Exists(current) Then Return
            For Each f As String In Directory.GetFiles(current, filter).OrderBy(Function(s) s)
                Items.Add(IO.Path.GetFileName(f))
            Next
        End Sub
    End Class
End Namespace
