' Shows a course outline tree loaded from the database and, for the selected node, that record's
' task, technical and template RTF panes, two media players and extra notes held in sk and skm.
' Selecting a node passes its Tag to ShowRecord as the uid, and SaveContent writes the panes, sk
' and skm back to the uid that ShowRecord left in Label1. Tree edits such as drag-drop, delete,
' rename and add set the shared g_bState_* flags, and each edit hands those flags to SetUIState to
' enable the menus and Save. The outline itself is saved through CTree.SaveNodeCollection,
' starting from the root above the selected node. While g_bState_NodeAdd is True, ShowRecord
' refuses to load records until MenuSave_Click or LoadTreeView clears the flag.
Imports System.IO
Imports System.Management
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports WizardBase.Wizard

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared reference to oTv, assigned in frmMain_Load; MenuSave_Click reads the tree through it.
    ''' </summary>
    Public Shared g_oTv As TreeView
    ''' <summary>
    ''' Set True by drag-drop, delete and rename, and cleared by LoadTreeView and MenuSave_Click;
    ''' through SetUIState it decides whether btnSave is enabled.
    ''' </summary>
    Public Shared g_bState_NodesDirty As Boolean
    ''' <summary>
    ''' Recomputed from GetNodeCount(True) after each load and each delete; False switches
    ''' SetUIState to its empty-tree branch.
    ''' </summary>
    Public Shared g_bState_NodesPresent As Boolean
    ''' <summary>
    ''' Set by oTv_AfterSelect and cleared after a load, a drop or a delete, always together with
    ''' clearing oTv.SelectedNode.
    ''' </summary>
    Public Shared g_bState_NodeSelected As Boolean
    ''' <summary>
    ''' Set True when frmAddNode closes with g_bOk set; while True, AfterSelect skips ShowRecord and
    ''' ShowRecord itself shows a prompt and returns.
    ''' </summary>
    Public Shared g_bState_NodeAdd As Boolean

    ''' <summary>
    ''' Does the tree work for this form: populating, drop checks, deleting nodes and saving a
    ''' root's node collection.
    ''' </summary>
    Private CTree As New CTreeView
    ''' <summary>
    ''' Activated fires every time the form regains focus, so this flag limits the tree load and the
    ''' first ShowRecord to the first activation.
    ''' </summary>
    Private m_bFormIsActivated As Boolean
    ''' <summary>
    ''' Node captured in ItemDrag; DragDrop uses it for IsDropAllowed and to find the parent it is
    ''' leaving.
    ''' </summary>
    Private m_tnSource As TreeNode

    ''' <summary>
    ''' sk holds the extra technical notes as RTF, loaded from mRecordContent (demo.rtf where it is
    ''' NULL), edited in frmKey and saved as mRecordContent.
    ''' </summary>
    Private sk As String = ""
    ''' <summary>
    ''' Holds mRecordAttach, the media path for frmKey. "N" in any case means no media; a NULL
    ''' column becomes a single space, which is not "N".
    ''' </summary>
    Private skm As String = ""

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Reads and replaces sk directly, so a value set here is what SaveContent writes as
    ''' mRecordContent until ShowRecord or btnKey replaces it.
    ''' </summary>
    Public Property sKey() As String
        Get
            Return sk
        End Get
        Set(ByVal Value As String)
            sk = Value
        End Set
    End Property

    ''' <summary>
    ''' The settings after the one-time block run on every activation, so read-only panes, hidden
    ''' path boxes and no tree context menu are reapplied each time.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If m_bFormIsActivated = False Then
            LoadTreeView()
            m_bFormIsActivated = True
            ' Val("1") gives 1, so the record with uid 1 is shown before anything is selected.
            ShowRecord("1")
        End If
        rtfTask.Toolbar.Visible = False
        rtfTech.Toolbar.Visible = False
        ' rtfTask also loses shortcuts such as Ctrl+C; rtfTech keeps only its read-only state, and
        ' rtfTech_KeyDown does its copying.
        rtfTech.RichTextBox.ReadOnly = True
        rtfTask.RichTextBox.ReadOnly = True
        rtfTask.RichTextBox.ShortcutsEnabled = False

        ' Hidden, but they still carry the media paths that ShowRecord fills and SaveContent
        ' writes as sTemplateFile and sPoint.
        txtMedia_A.Visible = False
        txtMedia_B.Visible = False
        ' With no context menu and no label editing, a node is renamed only through MenuRename or
        ' btnRename.
        oTv.ContextMenuStrip = Nothing
        oTv.LabelEdit = False

    End Sub
    ''' <summary>
    ''' Closing the main form ends the whole application, including any other open forms.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub
    Private Sub frmMain_Load(ByVal Sender As Object, ByVal e As EventArgs) _
    Handles MyBase.Load


        ' The browser pane starts loading a fixed online page as soon as the form loads, before
        ' the tree is filled.
        WebBrowser1.Navigate(New Uri("http://www.course-online.example/online/online.htm"))

        ' Assigned here, before the first Activated event calls LoadTreeView.
        g_oTv = oTv
        Me.ToolTip1.SetToolTip(Me.oTv, "内容目录")
        oTv.ShowNodeToolTips = True
        g_oTv.ShowNodeToolTips = True
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from the database through CTree.PopulateTree, optionally filtered by
    ''' sCond, then resets the selection, dirty and add flags, so unsaved tree edits are lost.
    ''' </summary>
    Private Sub LoadTreeView(Optional ByVal sCond As String = "")

        oTv.Nodes.Clear()
        CTree.PopulateTree(oTv, sCond)
        ' GetNodeCount(True) counts nodes at every depth, so a tree with only roots still counts
        ' as present; zero leaves only Add enabled in SetUIState.
        If oTv.GetNodeCount(True) > 0 Then
            g_bState_NodesPresent = True
        Else
            g_bState_NodesPresent = False
        End If
        g_bState_NodeSelected = False
        g_bState_NodesDirty = False
        g_bState_NodeAdd = False
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
    End Sub
    Private Sub oTv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles oTv.AfterSelect

        If Not e.Node Is Nothing Then
            g_bState_NodeSelected = True
        Else
            g_bState_NodeSelected = False
        End If
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
        If g_bState_NodeAdd = False Then
            ' The Tag is passed as the uid string; ShowRecord runs it through Val, so a
            ' non-numeric Tag gives uid 0.
            ShowRecord(oTv.SelectedNode.Tag)
        End If
        ' Save is enabled after any selection, even when the tree is not dirty, so the record
        ' panes can be saved on their own.
        btnSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Loads one CourseX row by uid into the labels, panes, sk, skm and media players. For example,
    ''' "12abc" becomes Val 12, so the query is WHERE uid = 12; an empty string gives 0. If no row
    ''' matches, every control keeps the previous record's content, and Label1 still holds the old
    ''' uid.
    ''' </summary>
    Public Sub ShowRecord(ByVal sUID As String)
        Dim oDr As OleDb.OleDbDataReader = Nothing
        Try
            ' Exit Sub still passes through Finally, where oDr is Nothing and nothing is closed.
            If g_bState_NodeAdd = True Then
                Dim fDemo As New frmDemo("请先保存大纲内容！")
                fDemo.ShowDialog()
                Exit Sub
            End If
            oDr = CDataSvcs.GetReader("SELECT * FROM [CourseX] WHERE uid = " & CLng(Val(sUID)) & ";")
            While oDr.Read
                Label1.Text = oDr.Item("uid")
                ' g_ID is set from the same uid that is shown in Label1.
                g_ID = CInt(Label1.Text)
                labTaskName.Text = oDr.Item("sFullName")
                ' IIf evaluates both branches, which is harmless here because reading a DBNull
                ' item does not throw; a NULL name shows a single space.
                GroupBox2.Text = IIf(oDr.Item("sName") Is System.DBNull.Value, " ", oDr.Item("sName"))

                ' A NULL mTaskResult gets a short inline RTF placeholder instead of the demo file.
                rtfTask.RichTextBox.Rtf = IIf(oDr.Item("mTaskResult") Is System.DBNull.Value, _
                                               "{\rtf1\ansicpg936 此处 \b 无内容\b0.}", oDr.Item("mTaskResult"))

                ' These two panes and sk show the record's saved mTech, mTemp and mRecordContent;
                ' a NULL column gets data\demo.rtf under the current directory. Starting the
                ' program from another folder then makes the load throw, and the Catch says so.
                If oDr.Item("mTech") Is System.DBNull.Value Then
                    rtfTech.RichTextBox.LoadFile(Environment.CurrentDirectory & "\data\demo.rtf")
                Else
                    rtfTech.RichTextBox.Rtf = oDr.Item("mTech")
                End If
                If oDr.Item("mTemp") Is System.DBNull.Value Then
                    rtfTemp.RichTextBox.LoadFile(Environment.CurrentDirectory & "\data\demo.rtf")
                Else
                    rtfTemp.RichTextBox.Rtf = oDr.Item("mTemp")
                End If
                ' If, unlike IIf, evaluates only the chosen branch, so demo.rtf is read only when
                ' mRecordContent is NULL.
                sk = If(oDr.Item("mRecordContent") Is System.DBNull.Value, _
                        File.ReadAllText(Environment.CurrentDirectory & "\data\demo.rtf"), oDr.Item("mRecordContent"))
                skm = IIf(oDr.Item("mRecordAttach") Is System.DBNull.Value, " ", oDr.Item("mRecordAttach").ToString)
                txtMedia_A.Text = IIf(oDr.Item("sTemplateFile") Is System.DBNull.Value, " ", oDr.Item("sTemplateFile").ToString)
                txtMedia_B.Text = IIf(oDr.Item("sPoint") Is System.DBNull.Value, " ", oDr.Item("sPoint").ToString)

                ' For "N" the URL is left as it was and only the player is hidden. A NULL column
                ' yields " ", which is not "N", so the player is shown with a URL of one space.
                If UCase(txtMedia_A.Text) <> "N" Then
                    AxWindowsMediaPlayer1.URL = txtMedia_A.Text
                End If
                If UCase(txtMedia_B.Text) <> "N" Then
                    AxWindowsMediaPlayer2.URL = txtMedia_B.Text
                End If
                AxWindowsMediaPlayer1.Visible = IIf(UCase(txtMedia_A.Text) = "N", False, True)
                AxWindowsMediaPlayer2.Visible = IIf(UCase(txtMedia_B.Text) = "N", False, True)

            End While
        Catch ex As Exception
            ' The message reports any failure, including a missing demo.rtf; controls filled
            ' before the failure keep their new values.
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
        Finally
            ' The reader is closed on success, on failure and on the early exit alike.
            If Not oDr Is Nothing Then oDr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Move is offered for any dragged data; DragDrop checks that the data is a TreeNode before
    ''' acting.
    ''' </summary>
    Public Sub oTv_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles oTv.DragEnter

        e.Effect = DragDropEffects.Move

    End Sub
    Public Sub oTv_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles oTv.DragDrop

        ' Only TreeNode data is handled; any other drop is ignored without a message.
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then

            Dim Point As Point = New Point(e.X, e.Y)
            ' e.X and e.Y are screen coordinates, so they are converted to client coordinates
            ' before GetNodeAt. A drop on empty space gives Nothing, and IsDropAllowed decides
            ' that case.
            Dim Target As Point = oTv.PointToClient(Point)
            Dim DestinationNode As TreeNode = oTv.GetNodeAt(Target)

            If CTree.IsDropAllowed(m_tnSource, DestinationNode) Then

                ' Read before Remove, because a removed node's Parent becomes Nothing.
                Dim tnOldParent As TreeNode = m_tnSource.Parent
                Dim tnDragged As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
                ' A clone of the dragged subtree is added and then the original is removed, so the
                ' tree ends up holding new node objects and m_tnSource points to the detached
                ' original.
                DestinationNode.Nodes.Add(CType(tnDragged.Clone(), TreeNode))

                ' Expanding the destination makes the moved node visible.
                DestinationNode.ExpandAll()

                tnDragged.Remove()

                ' A parent left with no children is switched to the leaf icons; a dragged root node
                ' has no parent.
                If Not tnOldParent Is Nothing AndAlso tnOldParent.GetNodeCount(True) = 0 Then
                    With tnOldParent
                        .ImageIndex = g_myAppConsts.ImageIndexLeaf
                        .SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
                    End With
                End If

                ' Only a destination that has its own parent gets the branch icons; a root
                ' destination keeps its icons.
                If Not DestinationNode.Parent Is Nothing Then
                    With DestinationNode
                        .ImageIndex = g_myAppConsts.ImageIndexBranch
                        .SelectedImageIndex = g_myAppConsts.SelectedImageIndexBranch
                    End With
                End If

                ' The move stays in memory only; it reaches the database when MenuSave_Click saves
                ' the root.
                g_bState_NodesDirty = True
                g_bState_NodeSelected = False

                SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)


                ' Clearing the selection keeps the tree in step with g_bState_NodeSelected being
                ' False.
                oTv.SelectedNode = Nothing

            Else
                MsgBox("无法进行拖放，出现重复循环处理，请选择其他大纲项", _
                       MsgBoxStyle.Exclamation, g_myAppConsts.MsgCaption)

            End If

        End If

    End Sub
    ''' <summary>
    ''' DoDragDrop blocks until the drop finishes, so m_tnSource is already set when oTv_DragDrop
    ''' runs.
    ''' </summary>
    Public Sub oTv_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles oTv.ItemDrag

        m_tnSource = CType(e.Item, TreeNode)
        Me.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub
    ''' <summary>
    ''' Help and Collapse-all are always enabled. With nodes present, Expand and Collapse are on and
    ''' Add, Delete and Rename follow the selection; with an empty tree only Add is on. In both
    ''' cases Save follows bNodesDirty. For example, right after a load with nodes, (True, False,
    ''' False) disables Add, Delete, Rename and Save.
    ''' </summary>
    Public Sub SetUIState(ByVal bNodesPresent As Boolean, _
                            ByVal bNodeSelected As Boolean, _
                            ByVal bNodesDirty As Boolean)

        btnHelp.Enabled = True
        btnCollAll.Enabled = True
        If bNodesPresent Then
            MenuCo.Enabled = True
            MenuEx.Enabled = True

            If bNodeSelected Then
                MenuAdd.Enabled = True
                MenuDelete.Enabled = True
                MenuRename.Enabled = True
            Else
                MenuAdd.Enabled = False
                MenuDelete.Enabled = False
                MenuRename.Enabled = False
            End If

            If bNodesDirty Then
                btnSave.Enabled = True
            Else
                btnSave.Enabled = False
            End If
        Else
            ' In an empty tree Add stays enabled even though nothing can be selected.
            MenuAdd.Enabled = True
            MenuDelete.Enabled = False
            MenuCo.Enabled = False
            MenuEx.Enabled = False
            MenuRename.Enabled = False
            If bNodesDirty Then
                btnSave.Enabled = True
            Else
                btnSave.Enabled = False
            End If
        End If

    End Sub
    Private Sub btnFile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim newFile As OpenFileDialog = New OpenFileDialog()
        If newFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            btnSave.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' g_bOk is read after frmAddNode closes. When it is True, NodeAdd blocks ShowRecord until the
    ''' outline is saved or reloaded.
    ''' </summary>
    Private Sub MenuAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAdd.Click
        Dim fAdd As New frmAddNode
        fAdd.ShowDialog()

        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
        g_bState_NodeAdd = False

        If g_bOk Then

            g_bState_NodeAdd = True

        End If
    End Sub
    Private Sub MenuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDelete.Click

        If Not oTv.SelectedNode Is Nothing Then
            With oTv
                Dim tn As TreeNode = oTv.SelectedNode
                Dim i As Integer
                ' DefaultButton2 makes No the default, so pressing Enter does not delete.
                i = MsgBox("确定删除 " & tn.Text & " 类别吗？", _
                           MsgBoxStyle.Question Or _
                           MsgBoxStyle.YesNo Or _
                           MsgBoxStyle.DefaultButton2, _
                           g_myAppConsts.MsgCaption)
                If i = MsgBoxResult.Yes Then

                    ' After the delete, NodesPresent is recounted, so removing the last node moves
                    ' SetUIState to its empty-tree branch.
                    CTree.DeleteNode(tn)
                    g_bState_NodesDirty = True
                    If oTv.GetNodeCount(True) > 0 Then
                        g_bState_NodesPresent = True
                    Else
                        g_bState_NodesPresent = False
                    End If
                    g_bState_NodeSelected = False
                    SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                    oTv.SelectedNode = Nothing
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' The name is trimmed, and a blank result is rejected; InputBox returns an empty string on
    ''' Cancel, so Cancel also gives the blank-name message. A name over 50 characters is cut to its
    ''' first 50 only when the user answers Yes; a 60-character name, for example, keeps characters
    ''' 1 to 50.
    ''' </summary>
    Private Sub MenuRename_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles MenuRename.Click

        Try

            If Not oTv.SelectedNode Is Nothing Then
                Dim tn As TreeNode = oTv.SelectedNode
                Dim sNewName As String
                sNewName = InputBox("输入新名称：", "修改类别名称", tn.Text)
                sNewName = Trim(sNewName)

                If sNewName <> "" Then
                    If Len(sNewName) > 50 Then
                        Dim i As Integer = MsgBox("类别名称过长" & vbNewLine _
                                       & "不能超过250个字符！", _
                                       MsgBoxStyle.YesNo Or _
                                       MsgBoxStyle.Question, _
                                       "修改类别名称")
                        If i = MsgBoxResult.Yes Then
                            sNewName = sNewName.Substring(0, 50)
                            tn.Text = sNewName
                            g_bState_NodesDirty = True
                            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                        Else
                            MsgBox("无法更新类别名称。", _
                                   MsgBoxStyle.Exclamation, _
                                   "修改类别名称")
                        End If
                    Else
                        g_bState_NodesDirty = True
                        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                        tn.Text = sNewName
                    End If
                Else
                    MsgBox("类别名称不能为空白。", _
                           MsgBoxStyle.Exclamation, _
                           "修改类别名称")
                End If
            Else
                MsgBox("必须首先选择一个类别。", _
                       MsgBoxStyle.Information, _
                       "修改类别名称")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, _
                   "修改类别名称")
        End Try
    End Sub

    Private Sub MenuEx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEx.Click
        oTv.ExpandAll()
    End Sub

    Private Sub MenuCo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCo.Click
        oTv.CollapseAll()
    End Sub

    ''' <summary>
    ''' Reloading replaces the tree from the database and drops any unsaved moves, renames or
    ''' deletes.
    ''' </summary>
    Private Sub MenuReload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuReload.Click
        LoadTreeView()
    End Sub

    ''' <summary>
    ''' Takes a database location from frmLogin, stores g_sDbLocation under
    ''' AppName\Database\Location, creates a new CDataServices for it and reloads the tree. The
    ''' title becomes the file name without ".mdb", so Course.mdb shows "Course".
    ''' </summary>
    Private Sub MenuDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fLogin As New frmLogin
        fLogin.ShowDialog(Me)
        SaveSetting(g_myAppConsts.AppName, "Database", "Location", g_sDbLocation)
        CDataSvcs = New CDataServices()

        Me.Refresh()
        LoadTreeView()
        Me.Text = My.Computer.FileSystem.GetName(g_sDbLocation).Replace(".mdb", "")

    End Sub
    Private Sub MenuSetPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmPassword
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim sSql As String
            ' Doubling single quotes keeps them inside the SQL string literal, so a'b is sent as
            ' a''b.
            sSql = "UPDATE [SharedUsers] SET UserPassword = '" & Replace(frm.txtPassword.Text, "'", "''") & "'"
            sSql &= " WHERE UserName = '" & Replace(frm.txtUserName.Text, "'", "''") & "';"
            CDataSvcs.UpdatePassword(sSql)
            frm.Close()
            frm.Dispose()
        End If
    End Sub
    Private Sub MenuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Application.Exit()
    End Sub

    Private Sub ToolBar1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolBar1.ItemClicked
        ' Items are matched by their Name, so renaming a toolbar item in the designer silently
        ' disables its case.
        Select Case e.ClickedItem.Name
            Case "btnAdd"
                Dim fAdd As New frmAddNode
                fAdd.ShowDialog()

                SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                g_bState_NodeAdd = False
                If g_bOk Then

                    g_bState_NodeAdd = True

                End If

            Case "btnDelete"

                If Not oTv.SelectedNode Is Nothing Then
                    With oTv
                        Dim tn As TreeNode = oTv.SelectedNode
                        Dim i As Integer
                        i = MsgBox("确定删除类别 " & tn.Text & " 吗？", _
                                   MsgBoxStyle.YesNo Or _
                                   MsgBoxStyle.Question Or _
                                   MsgBoxStyle.DefaultButton2, _
                                   g_myAppConsts.MsgCaption)
                        If i = MsgBoxResult.Yes Then

                            CTree.DeleteNode(tn)
                            g_bState_NodesDirty = True
                            If oTv.GetNodeCount(True) > 0 Then
                                g_bState_NodesPresent = True
                            Else
                                g_bState_NodesPresent = False
                            End If
                            g_bState_NodeSelected = False
                            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                            oTv.SelectedNode = Nothing
                        End If
                    End With
                End If

            ' Saves only the selected record's content; the tree structure is saved by
            ' MenuSave_Click.
            Case "btnSave"
                If Not oTv.SelectedNode Is Nothing Then
                    SaveContent()
                End If
            Case "btnReload"
                LoadTreeView()

            Case "btnExpandAll"
                oTv.ExpandAll()
            Case "btnCollAll"
                oTv.CollapseAll()
            Case "btnRename"
                Try

                    If Not oTv.SelectedNode Is Nothing Then
                        Dim tn As TreeNode = oTv.SelectedNode
                        Dim sNewName As String
                        sNewName = InputBox("输入新的名称：", g_myAppConsts.MsgCaption, tn.Text)
                        sNewName = Trim(sNewName)

                        If sNewName <> "" Then
                            If Len(sNewName) > 50 Then
                                Dim i As Integer = MsgBox("类别名称超长" & vbNewLine _
                                               & "最多为250个字符", _
                                               MsgBoxStyle.YesNo Or _
                                               MsgBoxStyle.Question, _
                                               g_myAppConsts.MsgCaption)
                                If i = MsgBoxResult.Yes Then
                                    sNewName = sNewName.Substring(0, 50)
                                    tn.Text = sNewName
                                    g_bState_NodesDirty = True
                                    SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                                Else
                                    MsgBox("无法更新类别名称。", _
                                           MsgBoxStyle.Exclamation, _
                                           g_myAppConsts.MsgCaption)
                                End If
                            Else
                                g_bState_NodesDirty = True
                                SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                                tn.Text = sNewName
                            End If
                        Else
                            MsgBox("类别名称不能为空白。", _
                                   MsgBoxStyle.Exclamation, _
                                   g_myAppConsts.MsgCaption)
                        End If
                    Else
                        MsgBox("必须选择一个类别。", _
                               MsgBoxStyle.Information, _
                               g_myAppConsts.MsgCaption)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, _
                           g_myAppConsts.MsgCaption)
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Builds one UPDATE for the uid in Label1. Text columns are written inline with doubled
    ''' quotes, and a few columns get fixed literals. The four RTF columns use ? placeholders, which
    ''' OleDb fills by position, so the values passed to UpdateRecord must stay in the order
    ''' mTaskResult, mTech, mTemp, mRecordContent.
    ''' </summary>
    Private Sub SaveContent()
        Dim sSql As String = "UPDATE [CourseX] SET nWorkTime = 0 "
        sSql = sSql & ",sPoint = '" & Replace(txtMedia_B.Text, "'", "''") & "' "
        sSql &= ",sCourseName = '软件开发' "
        sSql &= ",sCourseType = '自学成才' "
        sSql = sSql & ",sTemplateFile = '" & Replace(txtMedia_A.Text, "'", "''") & "' "
        sSql &= ",sWeb = 'http://www.baidu.com' "
        sSql &= ",mTaskResult = ?"
        sSql &= ",mTech = ?"
        sSql &= ",mTemp = ?"
        sSql &= ",mRecordContent = ?"
        sSql = sSql & ",mRecordAttach = '" & Replace(skm, "'", "''") & "'"
        ' Label1 holds the uid of the last row that ShowRecord read, so this updates that record
        ' even if the selection has since changed without a load.
        sSql = sSql & " WHERE uid = " & Label1.Text & ";"
        Try
            ' sk supplies mRecordContent, so edits made in frmKey are written only when this runs.
            CDataSvcs.UpdateRecord( _
                   sSql, _
                  rtfTask.RichTextBox.Rtf, _
                   rtfTech.RichTextBox.Rtf, _
                        rtfTemp.RichTextBox.Rtf, _
                                             sk)
            System.Threading.Thread.Sleep(1)
            Dim fDemo As New frmDemo("保存完毕！")
            fDemo.ShowDialog()
        Catch ex As Exception
            ' Every failure from UpdateRecord shows this same message; the exception's own text is
            ' not shown.
            Dim fDemo As New frmDemo("内存过低，或者内容太多，请重新保存内容！")
            fDemo.ShowDialog()
        End Try
    End Sub
    Private Sub MenuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSave.Click
        Try
            Dim tn As TreeNode
            ' GetNodeCount(False) counts only root nodes; with none, tn stays Nothing when it is
            ' passed to SaveNodeCollection.
            If g_oTv.GetNodeCount(False) > 0 Then
                ' tn is the root node above the selected node. With no selection this throws, and
                ' the Catch asks the user to select a root node.
                tn = g_oTv.SelectedNode
                While Not tn.Parent Is Nothing
                    tn = tn.Parent
                End While
            End If
            ' Only the root above the selection is passed, so other root subtrees are not saved by
            ' this call.
            CTree.SaveNodeCollection(tn)
            ' Clearing NodeAdd lets ShowRecord load records again after a pending add.
            g_bState_NodesDirty = False
            g_bState_NodeAdd = False
            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)

        Catch ex As Exception
            MsgBox("请选择根节点，然后保存。", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub btnA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnA.Click
        Dim fa As New frmAbout
        fa.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same flow as MenuSetPassword_Click, but it updates the Users table instead of SharedUsers.
    ''' </summary>
    Private Sub btnPWD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmPassword
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim sSql As String
            sSql = "UPDATE [Users] SET UserPassword = '" & Replace(frm.txtPassword.Text, "'", "''") & "'"
            sSql &= " WHERE UserName = '" & Replace(frm.txtUserName.Text, "'", "''") & "';"
            CDataSvcs.UpdatePassword(sSql)
            frm.Close()
            frm.Dispose()
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close already triggers FormClosed, which calls Application.Exit, so the Exit that
        ' follows repeats it.
        Close()
        Application.Exit()
    End Sub
    Private Sub btnMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Focusing the player switches it to full screen; any error from the switch is ignored.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter
        Try
            AxWindowsMediaPlayer1.fullScreen = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub AxWindowsMediaPlayer2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer2.Enter
        Try
            AxWindowsMediaPlayer2.fullScreen = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hands sk and skm to frmKey, shows the dialog modally and reads both back. For "N", the
    ''' player is hidden and row 1 of the layout shrinks to height 10.
    ''' </summary>
    Private Sub btnKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey.Click
        Dim fKey As New frmKey
        Try
            fKey.rtfKey.RichTextBox.Rtf = sk
            fKey.txtAvi.Text = skm
            If UCase(skm) <> "N" Then
                fKey.AxWindowsMediaPlayer1.URL = skm
            Else
                fKey.TableLayoutPanel1.RowStyles(1).Height = 10
            End If
            fKey.AxWindowsMediaPlayer1.Visible = IIf(UCase(skm) = "N", False, True)
            fKey.ShowDialog()
            ' The values are read back whatever the dialog result, so closing frmKey keeps its
            ' edits in sk and skm; the database changes only when SaveContent runs.
            sk = fKey.rtfKey.RichTextBox.Rtf
            skm = fKey.txtAvi.Text
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
        Finally
            fKey.Dispose()
        End Try
    End Sub

    Private Sub btnFAQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFAQ.Click
        ' Uses the default instance of frmFAQ, shown modally.
        frmFAQ.ShowDialog()
    End Sub

    Private Sub FaTabStripItem1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaTabStripItem1.Changed

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim HLP As New frmHelp
        ' help.mht is looked up in the current directory, so starting the program from another
        ' folder finds no help page; the help form opens non-modally.
        HLP.WebBrowser1.Navigate(My.Computer.FileSystem.CurrentDirectory & "\help.mht")
        HLP.Show()
    End Sub

    Private Sub rtfTech_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtfTech.KeyDown
        ' rtfTech keeps shortcuts enabled but is read-only, and this handler copies its selected
        ' text to the clipboard as Unicode plain text on Ctrl+C.
        If e.Control And e.KeyCode = Keys.C Then
            Clipboard.SetText(rtfTech.RichTextBox.SelectedText, TextDataFormat.UnicodeText)
        End If
    End Sub

End Class
