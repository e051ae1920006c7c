''' <summary>
''' Loads the course outline from CourseX into a TreeView, checks drops, and writes the outline
''' back. A node's Tag holds its uid; a node that frmAddNode added has none until it is saved.
''' </summary>
Public Class CTreeView

    ''' <summary>The uids of the nodes deleted since the outline was last saved.</summary>
    Private m_colDeleted As New List(Of Object)

    Public Sub PopulateTree(ByVal oTv As TreeView, ByVal sCond As String)
        Dim sSql As String = "SELECT uid, nParentID, sName, sFullName FROM [CourseX]"
        If sCond <> "" Then
            sSql &= " WHERE " & sCond
        End If
        Dim colNodes As New Dictionary(Of String, TreeNode)
        Dim colParents As New Dictionary(Of String, String)
        Dim oDr As OleDb.OleDbDataReader = CDataSvcs.GetReader(sSql & " ORDER BY uid;")
        While oDr.Read
            Dim tn As New TreeNode(oDr.Item("sName").ToString)
            tn.Tag = oDr.Item("uid")
            tn.ToolTipText = oDr.Item("sFullName").ToString
            colNodes(tn.Tag.ToString) = tn
            colParents(tn.Tag.ToString) = oDr.Item("nParentID").ToString
        End While
        oDr.Close()
        m_colDeleted.Clear()

        For Each sUid As String In colNodes.Keys
            If colNodes.ContainsKey(colParents(sUid)) Then
                colNodes(colParents(sUid)).Nodes.Add(colNodes(sUid))
            Else
                oTv.Nodes.Add(colNodes(sUid))
            End If
        Next
        For Each tn As TreeNode In colNodes.Values
            If tn.Parent Is Nothing Then
                ' Roots keep the tree's own image.
            ElseIf tn.Nodes.Count > 0 Then
                tn.ImageIndex = g_myAppConsts.ImageIndexBranch
                tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexBranch
            Else
                tn.ImageIndex = g_myAppConsts.ImageIndexLeaf
                tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
            End If
        Next
    End Sub

    ''' <summary>
    ''' A node may be dropped on another node that is neither itself nor inside its own subtree.
    ''' </summary>
    Public Function IsDropAllowed(ByVal tnSource As TreeNode, ByVal tnTarget As TreeNode) As Boolean
        Dim tn As TreeNode = tnTarget
        While Not tn Is Nothing
            If tn Is tnSource Then
                Return False
            End If
            tn = tn.Parent
        End While
        Return Not tnTarget Is Nothing
    End Function

    ''' <summary>
    ''' Takes tn and its subtree out of the tree; their rows are deleted when the outline is saved.
    ''' </summary>
    Public Sub DeleteNode(ByVal tn As TreeNode)
        MarkDeleted(tn)
        tn.Remove()
    End Sub

    Private Sub MarkDeleted(ByVal tn As TreeNode)
        If Not tn.Tag Is Nothing Then
            m_colDeleted.Add(tn.Tag)
        End If
        For Each tnChild As TreeNode In tn.Nodes
            MarkDeleted(tnChild)
        Next
    End Sub

    ''' <summary>
    ''' Writes the whole outline of tn's tree: new nodes get rows and their uids, the others their
    ''' name and parent; the rows of deleted nodes are deleted. With Nothing, only the deletions.
    ''' </summary>
    Public Sub SaveNodeCollection(ByVal tn As TreeNode)
        For Each oUid As Object In m_colDeleted
            CDataSvcs.Execute("DELETE FROM [CourseX] WHERE uid = ?;", oUid)
        Next
        m_colDeleted.Clear()
        If Not tn Is Nothing Then
            SaveNodes(tn.TreeView.Nodes, 0)
        End If
    End Sub

    Private Sub SaveNodes(ByVal colNodes As TreeNodeCollection, ByVal oParentUid As Object)
        For Each tn As TreeNode In colNodes
            If tn.Tag Is Nothing Then
                CDataSvcs.Execute("INSERT INTO [CourseX] (sName, sFullName, nParentID) VALUES (?, ?, ?);", _
                                  tn.Text, tn.Text, oParentUid)
                Dim oDr As OleDb.OleDbDataReader = CDataSvcs.GetReader("SELECT MAX(uid) AS uid FROM [CourseX];")
                oDr.Read()
                tn.Tag = oDr.Item("uid")
                oDr.Close()
            Else
                CDataSvcs.Execute("UPDATE [CourseX] SET sName = ?, nParentID = ? WHERE uid = ?;", _
                                  tn.Text, oParentUid, tn.Tag)
            End If
            SaveNodes(tn.Nodes, tn.Tag)
        Next
    End Sub

End Class
