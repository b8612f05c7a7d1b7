' Stand-in for LogicNP's FolderView control, which no package registry serves: a tree of this
' machine's real folders from the root "/", with only the members WingDir's form uses.
Namespace LogicNP.FolderViewControl

    Public Enum BorderStyles
        Line
    End Enum

    Public Class FolderViewEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A folder in the tree; its children are read from disk when it is first expanded.</summary>
    Public Class FolderViewNode
        Inherits TreeNode

        Public ReadOnly Property Path As String
        Friend Loaded As Boolean

        Friend Sub New(ByVal folder As String)
            MyBase.New(If(IO.Path.GetFileName(folder) = "", folder, IO.Path.GetFileName(folder)))
            Path = folder
            Nodes.Add("")
        End Sub

        Friend Function Child(ByVal name As String) As FolderViewNode
            LoadChildren()
            Return Nodes.Cast(Of FolderViewNode).FirstOrDefault(Function(n) n.Text = name)
        End Function

        Friend Sub LoadChildren()
            If Loaded Then Exit Sub
            Loaded = True
            Nodes.Clear()
            Dim folders() As String = {}
            Try
                folders = Directory.GetDirectories(Path)
            Catch ex As Exception
                ' An unreadable folder shows no children.
            End Try
            Array.Sort(folders, StringComparer.OrdinalIgnoreCase)
            For Each folder In folders
                Nodes.Add(New FolderViewNode(folder))
            Next
        End Sub
    End Class

    Public Class FolderView
        Inherits Control

        Private WithEvents tree As New TreeView
        Private selecting As Boolean

        Public Event AfterSelect(ByVal sender As Object, ByVal e As FolderViewEventArgs)

        Public Property ShowSpecialFolders As Boolean

        Private styleValue As BorderStyles
        Public Property BorderStyle As BorderStyles
            Get
                Return styleValue
            End Get
            Set(ByVal value As BorderStyles)
                styleValue = value
                tree.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            End Set
        End Property

        Public Sub New()
            tree.Dock = DockStyle.Fill
            tree.HideSelection = False
            tree.Nodes.Add(New FolderViewNode("/"))
            Controls.Add(tree)
        End Sub

        Public ReadOnly Property SelectedNode As FolderViewNode
            Get
                Return CType(tree.SelectedNode, FolderViewNode)
            End Get
        End Property

        ''' <summary>
        ''' Opens the tree down to the folder (or as far down as it exists), selects it and raises
        ''' AfterSelect; with expand the folder's own children are shown too.
        ''' </summary>
        Public Sub SelectNode(ByVal path As String, ByVal expand As Boolean)
            ' Reading a folder again may drop the selected node; the tree's own selection events
            ' wait until the folder is chosen.
            selecting = True
            Dim node = CType(tree.Nodes(0), FolderViewNode)
            For Each part In IO.Path.GetFullPath(path).Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim child = node.Child(part)
                If child Is Nothing Then
                    ' A folder made since its parent was read: read the parent again.
                    node.Loaded = False
                    child = node.Child(part)
                End If
                If child Is Nothing Then Exit For
                node.Expand()
                node = child
            Next
            tree.SelectedNode = node
            selecting = False
            If expand Then
                node.LoadChildren()
                node.Expand()
            End If
            node.EnsureVisible()
            RaiseEvent AfterSelect(Me, New FolderViewEventArgs())
        End Sub

        Private Sub tree_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles tree.BeforeExpand
            CType(e.Node, FolderViewNode).LoadChildren()
        End Sub

        Private Sub tree_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tree.AfterSelect
            If Not selecting Then RaiseEvent AfterSelect(Me, New FolderViewEventArgs())
        End Sub
    End Class

End Namespace
