' Stand-in for the LogicNP folder view control (LogicNP.FolderViewControl.FolderView), which is not
' on NuGet. A TreeView of the real folders under RootFolder, filled as nodes expand; a new folder
' and a label edit make and rename real folders, as a shell folder view does.
Namespace LogicNP.FolderViewControl
    Public Class FOVTreeNode
        Inherits TreeNode
        Private mbFilled As Boolean

        ''' <summary>The node's folder, full path without a trailing separator.</summary>
        Public Property Path As String

        Friend Sub New(sPath As String)
            Me.Path = sPath
            Text = IO.Path.GetFileName(sPath)
            If Text = "" Then Text = sPath
            Reset()
        End Sub

        ''' <summary>Forgets the subfolders; a placeholder child shows there are some to expand.</summary>
        Friend Sub Reset()
            mbFilled = False
            Nodes.Clear()
            Try
                If IO.Directory.EnumerateDirectories(Path).Any() Then Nodes.Add("")
            Catch ex As Exception
            End Try
        End Sub

        Friend Sub Fill(bAgain As Boolean)
            If mbFilled AndAlso Not bAgain Then Exit Sub
            mbFilled = True
            Nodes.Clear()
            Try
                For Each sDir In IO.Directory.GetDirectories(Path).OrderBy(Function(d) d, StringComparer.OrdinalIgnoreCase)
                    Nodes.Add(New FOVTreeNode(sDir))
                Next
            Catch ex As Exception
            End Try
        End Sub
    End Class

    Public Class FolderViewEventArgs
        Inherits EventArgs
        Public ReadOnly Property Node As FOVTreeNode

        Public Sub New(node As FOVTreeNode)
            Me.Node = node
        End Sub
    End Class

    Public Class FolderViewNodeLabelEditEventArgs
        Inherits FolderViewEventArgs
        Public ReadOnly Property Label As String

        Public Sub New(node As FOVTreeNode, label As String)
            MyBase.New(node)
            Me.Label = label
        End Sub
    End Class

    Public Class FolderView
        Inherits TreeView
        Private mRootFolder As String

        Public Shadows Event AfterSelect(sender As Object, e As FolderViewEventArgs)
        Public Shadows Event AfterLabelEdit(sender As Object, e As FolderViewNodeLabelEditEventArgs)

        Public Sub New()
            LabelEdit = True
            HideSelection = False
        End Sub

        Public Property RootFolder As String
            Get
                Return mRootFolder
            End Get
            Set(value As String)
                mRootFolder = value
                RefreshTree()
            End Set
        End Property

        Public Shadows Property SelectedNode As FOVTreeNode
            Get
                Return CType(MyBase.SelectedNode, FOVTreeNode)
            End Get
            Set(value As FOVTreeNode)
                MyBase.SelectedNode = value
            End Set
        End Property

        ''' <summary>Reads the folders again from disk, keeping the selected folder where it still exists.</summary>
        Public Sub RefreshTree()
            Dim sSelected = If(SelectedNode Is Nothing, Nothing, SelectedNode.Path)
            Nodes.Clear()
            If String.IsNullOrEmpty(mRootFolder) Then Exit Sub
            Dim Root As New FOVTreeNode(fnFullPath(mRootFolder))
            Nodes.Add(Root)
            Root.Fill(False)
            Root.Expand()
            If sSelected IsNot Nothing Then SelectNode(sSelected, False)
        End Sub

        ''' <summary>The node of a folder under RootFolder, filling (and, with expand, opening) the way to it.</summary>
        Public Function GetNode(path As String, expand As Boolean) As FOVTreeNode
            If Nodes.Count = 0 OrElse String.IsNullOrEmpty(path) Then Return Nothing
            Dim sTarget = fnFullPath(path)
            Dim Node = CType(Nodes(0), FOVTreeNode)
            Do While Node IsNot Nothing
                If Node.Path = sTarget Then Return Node
                If Not sTarget.StartsWith(fnWithSeparator(Node.Path)) Then Return Nothing
                Node.Fill(False)
                If expand Then Node.Expand()
                Node = Node.Nodes.OfType(Of FOVTreeNode).FirstOrDefault(Function(n) n.Path = sTarget OrElse sTarget.StartsWith(fnWithSeparator(n.Path)))
            Loop
            Return Nothing
        End Function

        Public Function SelectNode(path As String, expand As Boolean) As Boolean
            Dim Node = GetNode(path, True)
            If Node Is Nothing Then Return False
            SelectedNode = Node
            If expand Then Node.Expand()
            Return True
        End Function

        ''' <summary>Makes "New Folder" ("New Folder (2)" ...) under the selected folder; with edit, starts naming it.</summary>
        Public Function CreateNewFolder(edit As Boolean) As FOVTreeNode
            If Nodes.Count = 0 Then Return Nothing
            Dim Parent = If(SelectedNode, CType(Nodes(0), FOVTreeNode))
            Dim sNew = IO.Path.Combine(Parent.Path, "New Folder")
            Dim i = 1
            Do While IO.Directory.Exists(sNew)
                i += 1
                sNew = IO.Path.Combine(Parent.Path, "New Folder (" & i & ")")
            Loop
            IO.Directory.CreateDirectory(sNew)
            Parent.Fill(True)
            Parent.Expand()
            Dim Node = Parent.Nodes.OfType(Of FOVTreeNode).First(Function(n) n.Path = sNew)
            If edit Then Node.BeginEdit()
            Return Node
        End Function

        Protected Overrides Sub OnBeforeExpand(e As TreeViewCancelEventArgs)
            CType(e.Node, FOVTreeNode).Fill(False)
            MyBase.OnBeforeExpand(e)
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            RaiseEvent AfterSelect(Me, New FolderViewEventArgs(CType(e.Node, FOVTreeNode)))
        End Sub

        ''' <summary>Renames the real folder to the new label, then raises AfterLabelEdit.</summary>
        Protected Overrides Sub OnAfterLabelEdit(e As NodeLabelEditEventArgs)
            MyBase.OnAfterLabelEdit(e)
            Dim Node = CType(e.Node, FOVTreeNode)
            Dim sLabel = If(e.Label, Node.Text)
            Dim sNew = IO.Path.Combine(IO.Path.GetDirectoryName(Node.Path), sLabel)
            If sNew <> Node.Path Then
                Try
                    IO.Directory.Move(Node.Path, sNew)
                Catch ex As Exception
                    e.CancelEdit = True
                    Exit Sub
                End Try
                Node.Path = sNew
                Node.Reset()
            End If
            RaiseEvent AfterLabelEdit(Me, New FolderViewNodeLabelEditEventArgs(Node, sLabel))
        End Sub

        Private Shared Function fnFullPath(sPath As String) As String
            Dim sFull = IO.Path.GetFullPath(sPath)
            If sFull.Length > IO.Path.GetPathRoot(sFull).Length Then sFull = sFull.TrimEnd(IO.Path.DirectorySeparatorChar)
            Return sFull
        End Function

        Private Shared Function fnWithSeparator(sPath As String) As String
            Return If(sPath.EndsWith(IO.Path.DirectorySeparatorChar), sPath, sPath & IO.Path.DirectorySeparatorChar)
        End Function
    End Class
End Namespace
