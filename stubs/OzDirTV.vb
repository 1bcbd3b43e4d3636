' Stand-in for the maker's OzDirTV library (not available here): a TreeView of the file
' system's folders with the members that OzTrim's Form1 and its designer use.
Imports System.IO
Imports System.Windows.Forms

Namespace OzDirTV
    Public Class OzDirectoryChangedEventArgs
        Inherits EventArgs
        Public Property SelectedDirectory As String
        Public Property DirectoryLink As Boolean
        Public Property LinkDirectory As String
    End Class

    Public Class OzDirTreeView
        Inherits TreeView

        Public Property OzSelectedDrive As String
        Public Property OzEnableHover As Boolean
        Public Property OzEnableThumb As Boolean
        Public Property OzEnableZip As Boolean

        Public Event OzDirectoryChanged(ByVal sender As Object, ByVal e As OzDirectoryChangedEventArgs)

        Public Sub New()
            Dim Root As String = Path.GetPathRoot(Environment.CurrentDirectory)
            _AddNode(Nodes, Root, Root)
        End Sub

        ' The selected folder's path; setting an existing folder opens the tree down to it.
        Public Property OzSelectedDirectory As String
            Get
                If SelectedNode Is Nothing Then Return ""
                Return CStr(SelectedNode.Tag)
            End Get
            Set(ByVal value As String)
                If Not Directory.Exists(value) Then Exit Property
                Dim Nod As TreeNode = Nodes(0)
                Dim Pth As String = CStr(Nod.Tag)
                For Each Prt As String In Path.GetFullPath(value).Substring(Pth.Length).Split(New Char() {Path.DirectorySeparatorChar}, StringSplitOptions.RemoveEmptyEntries)
                    _LoadNode(Nod)
                    Nod.Expand()
                    Pth = Path.Combine(Pth, Prt)
                    Nod = Nod.Nodes.Cast(Of TreeNode).FirstOrDefault(Function(N) CStr(N.Tag) = Pth)
                    If Nod Is Nothing Then Exit Property
                Next
                If Nod IsNot SelectedNode Then SelectedNode = Nod
            End Set
        End Property

        ' Each node keeps its path in Tag; a child without Tag stands for subfolders not yet loaded.
        Private Sub _AddNode(ByVal Parent As TreeNodeCollection, ByVal Text As String, ByVal Pth As String)
            Dim Nod As TreeNode = Parent.Add(Text)
            Nod.Tag = Pth
            Nod.Nodes.Add("")
        End Sub

        Private Sub _LoadNode(ByVal Nod As TreeNode)
            If Nod.Nodes.Count <> 1 OrElse Nod.Nodes(0).Tag IsNot Nothing Then Exit Sub
            Nod.Nodes.Clear()
            Dim Dirs As String() = {}
            Try
                Dirs = Directory.GetDirectories(CStr(Nod.Tag))
            Catch ex As Exception
                ' A folder that can't be read shows no subfolders.
            End Try
            Array.Sort(Dirs, StringComparer.Ordinal)
            For Each Dir As String In Dirs
                _AddNode(Nod.Nodes, Path.GetFileName(Dir), Dir)
            Next
        End Sub

        Protected Overrides Sub OnBeforeExpand(ByVal e As TreeViewCancelEventArgs)
            _LoadNode(e.Node)
            MyBase.OnBeforeExpand(e)
        End Sub

        Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            Dim Pth As String = CStr(e.Node.Tag)
            Dim Lnk As New Mono.Unix.UnixSymbolicLinkInfo(Pth)
            Dim Arg As New OzDirectoryChangedEventArgs With {.SelectedDirectory = Pth, .DirectoryLink = Lnk.IsSymbolicLink}
            If Arg.DirectoryLink Then Arg.LinkDirectory = Lnk.GetContents().FullName
            RaiseEvent OzDirectoryChanged(Me, Arg)
        End Sub
    End Class
End Namespace
