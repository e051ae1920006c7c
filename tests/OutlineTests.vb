''' <summary>Loading, dragging, adding, deleting, renaming and saving the course outline.</summary>
Public Class OutlineTests

    <Fact>
    Public Sub ReloadBringsBackTheOutlineWithToolTips()
        Dim f As frmMain = StartMain()
        ' The rename is made only in the tree. The reload must bring back the name stored in the
        ' database.
        FindNode(f.oTv.Nodes, 2).Text = "changed"
        Click(f, "btnReload")
        Dim tn As TreeNode = FindNode(f.oTv.Nodes, 2)
        Assert.Equal("变量与数据类型", tn.Text)
        ' The node text is expected to be the short name, while its tooltip carries the full
        ' lesson title.
        Assert.Equal("第一课 变量与数据类型", tn.ToolTipText)
        ' Lesson 2 has no child at this point, so it should carry the leaf image.
        Assert.Equal(g_myAppConsts.ImageIndexLeaf, tn.ImageIndex)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ExpandAndCollapseAll()
        Dim f As frmMain = StartMain()
        Click(f, "btnExpandAll")
        ' Only the root nodes are checked for being expanded or collapsed.
        Assert.True(f.oTv.Nodes.Cast(Of TreeNode).All(Function(tn) tn.IsExpanded))
        Click(f, "btnCollAll")
        Assert.False(f.oTv.Nodes.Cast(Of TreeNode).Any(Function(tn) tn.IsExpanded))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TheDropRule()
        Dim f As frmMain = StartMain()
        ' The rule is called on a separate CTreeView with nodes of f.oTv. The expected answers
        ' therefore depend only on the two nodes given.
        Dim oTree As New CTreeView
        Dim tnCourse As TreeNode = FindNode(f.oTv.Nodes, 1)
        ' The first argument is the dragged node and the second the target. No target, the node
        ' itself, and the course's own lesson are all refused.
        Assert.False(oTree.IsDropAllowed(tnCourse, Nothing))
        Assert.False(oTree.IsDropAllowed(tnCourse, tnCourse))
        Assert.False(oTree.IsDropAllowed(tnCourse, FindNode(f.oTv.Nodes, 2)))
        Assert.True(oTree.IsDropAllowed(FindNode(f.oTv.Nodes, 2), FindNode(f.oTv.Nodes, 7)))
        ' A lesson may go onto another course's lesson, or back onto its own course.
        Assert.True(oTree.IsDropAllowed(FindNode(f.oTv.Nodes, 2), tnCourse))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ADraggedAndRenamedLessonIsSavedWithTheOutline()
        Dim f As frmMain = StartMain()
        ' ExpandAll gives the target nodes real bounds, because Drop aims its point inside the
        ' target's Bounds.
        f.oTv.ExpandAll()
        Drop(f, FindNode(f.oTv.Nodes, 7), FindNode(f.oTv.Nodes, 2))
        Assert.Equal("变量与数据类型", FindNode(f.oTv.Nodes, 7).Parent.Text)
        ' Lesson 2 has gained a child, so it should switch to the branch image.
        Assert.Equal(g_myAppConsts.ImageIndexBranch, FindNode(f.oTv.Nodes, 2).ImageIndex)

        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 6)
        ' The input answer is armed before the menu click, since the InputBox holds the click
        ' until it is answered.
        AnswerInput("控件")
        f.MenuRename.PerformClick()
        ' The save is run with a root node selected; the message at the end of this file is what
        ' saving with nothing selected gives.
        f.oTv.SelectedNode = f.oTv.Nodes(0)
        f.MenuSave.PerformClick()
        Click(f, "btnReload")
        ' After the reload, node 7's parent has Tag "2", which shows the drag was written to the
        ' database, not only moved in the tree.
        Assert.Equal("2", FindNode(f.oTv.Nodes, 7).Parent.Tag.ToString)
        Assert.Equal("控件", FindNode(f.oTv.Nodes, 6).Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DroppingACourseOnItsOwnLessonIsRefused()
        Dim f As frmMain = StartMain()
        f.oTv.ExpandAll()
        Dim sMessage As Func(Of String) = AnswerMessage("OK")
        Drop(f, FindNode(f.oTv.Nodes, 1), FindNode(f.oTv.Nodes, 2))
        Assert.Equal("无法进行拖放，出现重复循环处理，请选择其他大纲项", sMessage())
        ' The refused course must stay a root and keep all three of its lessons.
        Assert.Null(FindNode(f.oTv.Nodes, 1).Parent)
        Assert.Equal(3, FindNode(f.oTv.Nodes, 1).Nodes.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ACourseDroppedOnALessonOfTheOtherCourseMovesThere()
        Dim f As frmMain = StartMain()
        f.oTv.ExpandAll()
        Drop(f, FindNode(f.oTv.Nodes, 5), FindNode(f.oTv.Nodes, 2))
        Assert.Equal("变量与数据类型", FindNode(f.oTv.Nodes, 5).Parent.Text)
        ' The dropped course keeps its two lessons under it.
        Assert.Equal(2, FindNode(f.oTv.Nodes, 5).Nodes.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ADeletedLessonIsGoneOnceTheOutlineIsSaved()
        Dim f As frmMain = StartMain()
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 6)
        ' Yes answers the delete confirmation; the returned text is not needed.
        AnswerMessage("Yes")
        f.MenuDelete.PerformClick()
        Assert.Null(FindNode(f.oTv.Nodes, 6))
        Click(f, "btnReload")
        ' A deletion alone stays in the tree only, so reloading brings node 6 back.
        Assert.NotNull(FindNode(f.oTv.Nodes, 6))

        ' Deleting course 5 also takes its lesson 6. After the save and reload only one root is
        ' left.
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 5)
        AnswerMessage("Yes")
        f.MenuDelete.PerformClick()
        f.oTv.SelectedNode = f.oTv.Nodes(0)
        f.MenuSave.PerformClick()
        Click(f, "btnReload")
        Assert.Null(FindNode(f.oTv.Nodes, 5))
        Assert.Null(FindNode(f.oTv.Nodes, 6))
        Assert.Equal(1, f.oTv.Nodes.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RenameRefusesABlankNameAndCutsALongOne()
        Dim f As frmMain = StartMain()
        Dim tn As TreeNode = FindNode(f.oTv.Nodes, 2)
        f.oTv.SelectedNode = tn
        ' A name of spaces only is refused, and the node keeps its text.
        AnswerInput("   ")
        Dim sMessage As Func(Of String) = AnswerMessage("OK")
        f.MenuRename.PerformClick()
        Assert.Equal("类别名称不能为空白。", sMessage())
        Assert.Equal("变量与数据类型", tn.Text)

        AnswerInput(New String("长"c, 60))
        ' Yes answers the question raised by the 60-character name. The node is then expected to
        ' hold its first 50 characters.
        AnswerMessage("Yes")
        f.MenuRename.PerformClick()
        Assert.Equal(New String("长"c, 50), tn.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SavingFromALessonWritesTheOutlineAndWithNothingSelectedAsksForARootNode()
        Dim f As frmMain = StartMain()
        ' This one answer stays armed until a box appears. A Nothing after the first save shows no
        ' box came, and the same timer then catches the box of the second save.
        Dim sMessage As Func(Of String) = AnswerMessage("OK")
        ' The third lesson of the first course: its index is past the two root nodes.
        Dim tn As TreeNode = FindNode(f.oTv.Nodes, 1).Nodes(2)
        tn.Text = "已改名"
        f.oTv.SelectedNode = tn
        f.MenuSave.PerformClick()
        Assert.Null(sMessage())

        f.oTv.SelectedNode = Nothing
        f.MenuSave.PerformClick()
        Assert.Equal("请选择根节点，然后保存。", sMessage())
        Click(f, "btnReload")
        ' tn belongs to the tree from before the reload, but its Tag still finds the rebuilt node
        ' of that record.
        Assert.Equal("已改名", FindNode(f.oTv.Nodes, tn.Tag).Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AnAddedItemIsALessonOnceTheOutlineIsSaved()
        Dim f As frmMain = StartMain()
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 2)
        Dim sRefusal As Func(Of String) = Nothing
        ' Inside frmAddNode, the message answer is armed before the first 确定. That press, with no
        ' name, is expected to be refused; the second press, after the name is typed, adds the
        ' item.
        WhenShown(Function(x) TypeOf x Is frmAddNode, _
                  Sub(x)
                      Dim fAdd As frmAddNode = CType(x, frmAddNode)
                      sRefusal = AnswerMessage("OK")
                      ClickButton(fAdd, "确定")
                      fAdd.txtName.Text = "数组"
                      ClickButton(fAdd, "确定")
                  End Sub)
        f.MenuAdd.PerformClick()
        Assert.Equal("类别名称不能为空白。", sRefusal())
        Dim tnNew As TreeNode = FindNode(f.oTv.Nodes, 2).Nodes(0)
        Assert.Equal("数组", tnNew.Text)
        ' The new node has no Tag until the outline is saved, since it has no record yet.
        Assert.Null(tnNew.Tag)

        ' While the add is pending, selecting another lesson loads no record.
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 6)
        ' The title label is expected to keep lesson 2's title.
        Assert.Equal("第一课 变量与数据类型", f.labTaskName.Text)

        f.oTv.SelectedNode = f.oTv.Nodes(0)
        f.MenuSave.PerformClick()
        ' After the save the new node has a record, so selecting it shows its name as the title.
        ' Its Tag is used after the reload.
        f.oTv.SelectedNode = tnNew
        Assert.Equal("数组", f.labTaskName.Text)
        Click(f, "btnReload")
        Assert.Equal("数组", FindNode(f.oTv.Nodes, tnNew.Tag).Text)
        f.Dispose()
    End Sub
End Class
