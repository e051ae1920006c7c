''' <summary>
''' Asks for the name of a new outline item and adds it under frmMain's selected node, or as a
''' root when none is selected. g_bOk tells the caller whether an item was added.
''' </summary>
Public Class frmAddNode

    Private Sub frmAddNode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g_bOk = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sName As String = Trim(txtName.Text)
        If sName = "" Then
            MsgBox("类别名称不能为空白。", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        Dim tn As New TreeNode(sName)
        Dim tnParent As TreeNode = frmMain.g_oTv.SelectedNode
        If tnParent Is Nothing Then
            frmMain.g_oTv.Nodes.Add(tn)
        Else
            tn.ImageIndex = g_myAppConsts.ImageIndexLeaf
            tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
            tnParent.Nodes.Add(tn)
            ' As in oTv_DragDrop, a parent gets the branch icons only when it is not a root node.
            If Not tnParent.Parent Is Nothing Then
                tnParent.ImageIndex = g_myAppConsts.ImageIndexBranch
                tnParent.SelectedImageIndex = g_myAppConsts.SelectedImageIndexBranch
            End If
            tnParent.Expand()
        End If
        frmMain.g_bState_NodesDirty = True
        frmMain.g_bState_NodesPresent = True
        g_bOk = True
        Me.Close()
    End Sub
End Class
