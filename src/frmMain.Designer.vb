<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuReload = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuEx = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuCo = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.oTv = New System.Windows.Forms.TreeView
        Me.ImageList4 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.FaTabStrip1 = New FarsiLibrary.Win.FATabStrip
        Me.FaTabStripItem1 = New FarsiLibrary.Win.FATabStripItem
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.txtMedia_A = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rtfTask = New RichTextBoxExtended.RichTextBoxExtended
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rtfTech = New RichTextBoxExtended.RichTextBoxExtended
        Me.AxWindowsMediaPlayer2 = New AxWMPLib.AxWindowsMediaPlayer
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.txtMedia_B = New System.Windows.Forms.TextBox
        Me.btnKey = New System.Windows.Forms.Button
        Me.FaTabStripItem3 = New FarsiLibrary.Win.FATabStripItem
        Me.rtfTemp = New RichTextBoxExtended.RichTextBoxExtended
        Me.FaTabStripItem5 = New FarsiLibrary.Win.FATabStripItem
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolBar1 = New System.Windows.Forms.ToolStrip
        Me.btnReload = New System.Windows.Forms.ToolStripButton
        Me.btnExpandAll = New System.Windows.Forms.ToolStripButton
        Me.btnCollAll = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnFAQ = New System.Windows.Forms.ToolStripButton
        Me.btnHelp = New System.Windows.Forms.ToolStripButton
        Me.btnA = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.labTaskName = New System.Windows.Forms.ToolStripLabel
        Me.ContextMenu1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FaTabStrip1.SuspendLayout()
        Me.FaTabStripItem1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FaTabStripItem3.SuspendLayout()
        Me.FaTabStripItem5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAdd
        '
        Me.MenuAdd.Name = "MenuAdd"
        Me.MenuAdd.Size = New System.Drawing.Size(142, 22)
        Me.MenuAdd.Text = "添加"
        '
        'MenuDelete
        '
        Me.MenuDelete.Name = "MenuDelete"
        Me.MenuDelete.Size = New System.Drawing.Size(142, 22)
        Me.MenuDelete.Text = "删除"
        '
        'MenuRename
        '
        Me.MenuRename.Name = "MenuRename"
        Me.MenuRename.Size = New System.Drawing.Size(142, 22)
        Me.MenuRename.Text = "改名"
        '
        'MenuReload
        '
        Me.MenuReload.Name = "MenuReload"
        Me.MenuReload.Size = New System.Drawing.Size(142, 22)
        Me.MenuReload.Text = "加载"
        '
        'MenuEx
        '
        Me.MenuEx.Name = "MenuEx"
        Me.MenuEx.Size = New System.Drawing.Size(142, 22)
        Me.MenuEx.Text = "展开"
        '
        'MenuCo
        '
        Me.MenuCo.Name = "MenuCo"
        Me.MenuCo.Size = New System.Drawing.Size(142, 22)
        Me.MenuCo.Text = "折叠"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAdd, Me.MenuSave, Me.MenuDelete, Me.MenuRename, Me.MenuReload, Me.MenuEx, Me.MenuCo})
        Me.ContextMenu1.Name = "ContextMenu1"
        Me.ContextMenu1.Size = New System.Drawing.Size(143, 158)
        '
        'MenuSave
        '
        Me.MenuSave.Name = "MenuSave"
        Me.MenuSave.Size = New System.Drawing.Size(142, 22)
        Me.MenuSave.Text = "保存大纲目录"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "word.ico")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 35)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplitContainer1.Panel2.Controls.Add(Me.FaTabStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1014, 720)
        Me.SplitContainer1.SplitterDistance = 203
        Me.SplitContainer1.SplitterWidth = 3
        Me.SplitContainer1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(203, 720)
        Me.Panel2.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.oTv, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox1, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.85714!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.14286!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(203, 720)
        Me.TableLayoutPanel2.TabIndex = 14
        '
        'oTv
        '
        Me.oTv.AllowDrop = True
        Me.oTv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.oTv.ContextMenuStrip = Me.ContextMenu1
        Me.oTv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.oTv.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.oTv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.oTv.HideSelection = False
        Me.oTv.HotTracking = True
        Me.oTv.ImageIndex = 0
        Me.oTv.ImageList = Me.ImageList4
        Me.oTv.Indent = 17
        Me.oTv.ItemHeight = 18
        Me.oTv.LabelEdit = True
        Me.oTv.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oTv.Location = New System.Drawing.Point(2, 2)
        Me.oTv.Margin = New System.Windows.Forms.Padding(2)
        Me.oTv.Name = "oTv"
        Me.oTv.SelectedImageIndex = 0
        Me.oTv.ShowNodeToolTips = True
        Me.oTv.Size = New System.Drawing.Size(199, 642)
        Me.oTv.Sorted = True
        Me.oTv.TabIndex = 14
        '
        'ImageList4
        '
        Me.ImageList4.ImageStream = CType(resources.GetObject("ImageList4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList4.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList4.Images.SetKeyName(0, "wi0062-48.gif")
        Me.ImageList4.Images.SetKeyName(1, "wi0063-48.gif")
        Me.ImageList4.Images.SetKeyName(2, "wi0124-48.gif")
        Me.ImageList4.Images.SetKeyName(3, "wi0009-48.gif")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(3, 649)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(197, 68)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'FaTabStrip1
        '
        Me.FaTabStrip1.AlwaysShowClose = False
        Me.FaTabStrip1.AlwaysShowMenuGlyph = False
        Me.FaTabStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FaTabStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FaTabStrip1.Items.AddRange(New FarsiLibrary.Win.FATabStripItem() {Me.FaTabStripItem1, Me.FaTabStripItem3, Me.FaTabStripItem5})
        Me.FaTabStrip1.Location = New System.Drawing.Point(0, 0)
        Me.FaTabStrip1.Name = "FaTabStrip1"
        Me.FaTabStrip1.SelectedItem = Me.FaTabStripItem1
        Me.FaTabStrip1.Size = New System.Drawing.Size(808, 720)
        Me.FaTabStrip1.TabIndex = 0
        Me.FaTabStrip1.Text = "FaTabStrip1"
        '
        'FaTabStripItem1
        '
        Me.FaTabStripItem1.CanClose = False
        Me.FaTabStripItem1.Controls.Add(Me.SplitContainer2)
        Me.FaTabStripItem1.IsDrawn = True
        Me.FaTabStripItem1.Name = "FaTabStripItem1"
        Me.FaTabStripItem1.Selected = True
        Me.FaTabStripItem1.Size = New System.Drawing.Size(806, 699)
        Me.FaTabStripItem1.TabIndex = 0
        Me.FaTabStripItem1.TabStop = True
        Me.FaTabStripItem1.Title = "学习内容"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TableLayoutPanel5)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TableLayoutPanel6)
        Me.SplitContainer2.Size = New System.Drawing.Size(806, 699)
        Me.SplitContainer2.SplitterDistance = 384
        Me.SplitContainer2.TabIndex = 2
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.txtMedia_A, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.AxWindowsMediaPlayer1, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 83.21378!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.48207!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.160689!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(382, 697)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'txtMedia_A
        '
        Me.txtMedia_A.AcceptsTab = True
        Me.txtMedia_A.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMedia_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMedia_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMedia_A.Location = New System.Drawing.Point(3, 673)
        Me.txtMedia_A.Name = "txtMedia_A"
        Me.txtMedia_A.Size = New System.Drawing.Size(376, 21)
        Me.txtMedia_A.TabIndex = 52
        '
        'GroupBox2
        '
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox2.Controls.Add(Me.rtfTask)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(378, 576)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "软件功能目标"
        '
        'rtfTask
        '
        Me.rtfTask.AcceptsTab = True
        Me.rtfTask.AutoScroll = True
        Me.rtfTask.AutoWordSelection = True
        Me.rtfTask.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rtfTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rtfTask.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtfTask.DetectURLs = True
        Me.rtfTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfTask.ForeColor = System.Drawing.Color.Maroon
        Me.rtfTask.Location = New System.Drawing.Point(2, 17)
        Me.rtfTask.Margin = New System.Windows.Forms.Padding(2)
        Me.rtfTask.Name = "rtfTask"
        Me.rtfTask.ShowBold = True
        Me.rtfTask.ShowBullet = True
        Me.rtfTask.ShowCenterJustify = True
        Me.rtfTask.ShowColors = True
        Me.rtfTask.ShowCopy = False
        Me.rtfTask.ShowCut = False
        Me.rtfTask.ShowFont = True
        Me.rtfTask.ShowItalic = True
        Me.rtfTask.ShowLeftJustify = True
        Me.rtfTask.ShowOpen = False
        Me.rtfTask.ShowPaste = False
        Me.rtfTask.ShowRedo = False
        Me.rtfTask.ShowRightJustify = True
        Me.rtfTask.ShowSave = False
        Me.rtfTask.ShowStamp = False
        Me.rtfTask.ShowStrikeout = True
        Me.rtfTask.ShowUnderline = True
        Me.rtfTask.ShowUndo = False
        Me.rtfTask.Size = New System.Drawing.Size(374, 557)
        Me.rtfTask.StampAction = RichTextBoxExtended.StampActions.EnglishDate
        Me.rtfTask.StampColor = System.Drawing.Color.Blue
        Me.rtfTask.TabIndex = 44
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Dock = System.Windows.Forms.DockStyle.Right
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(240, 583)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(139, 81)
        Me.AxWindowsMediaPlayer1.TabIndex = 53
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox6, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.AxWindowsMediaPlayer2, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 87.08709!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.91291!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(416, 697)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.BackgroundImage = CType(resources.GetObject("GroupBox6.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox6.Controls.Add(Me.rtfTech)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(412, 576)
        Me.GroupBox6.TabIndex = 47
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "[技术实现方法]"
        '
        'rtfTech
        '
        Me.rtfTech.AcceptsTab = True
        Me.rtfTech.AutoScroll = True
        Me.rtfTech.AutoWordSelection = True
        Me.rtfTech.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rtfTech.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rtfTech.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtfTech.DetectURLs = True
        Me.rtfTech.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfTech.ForeColor = System.Drawing.Color.Maroon
        Me.rtfTech.Location = New System.Drawing.Point(2, 17)
        Me.rtfTech.Margin = New System.Windows.Forms.Padding(2)
        Me.rtfTech.Name = "rtfTech"
        Me.rtfTech.ShowBold = True
        Me.rtfTech.ShowBullet = True
        Me.rtfTech.ShowCenterJustify = True
        Me.rtfTech.ShowColors = True
        Me.rtfTech.ShowCopy = False
        Me.rtfTech.ShowCut = False
        Me.rtfTech.ShowFont = True
        Me.rtfTech.ShowItalic = True
        Me.rtfTech.ShowLeftJustify = True
        Me.rtfTech.ShowOpen = False
        Me.rtfTech.ShowPaste = False
        Me.rtfTech.ShowRedo = False
        Me.rtfTech.ShowRightJustify = True
        Me.rtfTech.ShowSave = False
        Me.rtfTech.ShowStamp = False
        Me.rtfTech.ShowStrikeout = True
        Me.rtfTech.ShowUnderline = True
        Me.rtfTech.ShowUndo = False
        Me.rtfTech.Size = New System.Drawing.Size(408, 557)
        Me.rtfTech.StampAction = RichTextBoxExtended.StampActions.EnglishDate
        Me.rtfTech.StampColor = System.Drawing.Color.Blue
        Me.rtfTech.TabIndex = 1
        '
        'AxWindowsMediaPlayer2
        '
        Me.AxWindowsMediaPlayer2.Dock = System.Windows.Forms.DockStyle.Right
        Me.AxWindowsMediaPlayer2.Enabled = True
        Me.AxWindowsMediaPlayer2.Location = New System.Drawing.Point(272, 583)
        Me.AxWindowsMediaPlayer2.Name = "AxWindowsMediaPlayer2"
        Me.AxWindowsMediaPlayer2.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer2.Size = New System.Drawing.Size(141, 80)
        Me.AxWindowsMediaPlayer2.TabIndex = 54
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.60976!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.39024!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtMedia_B, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnKey, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 666)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(416, 31)
        Me.TableLayoutPanel1.TabIndex = 55
        '
        'txtMedia_B
        '
        Me.txtMedia_B.AcceptsReturn = True
        Me.txtMedia_B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMedia_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMedia_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMedia_B.Location = New System.Drawing.Point(3, 7)
        Me.txtMedia_B.Name = "txtMedia_B"
        Me.txtMedia_B.Size = New System.Drawing.Size(266, 21)
        Me.txtMedia_B.TabIndex = 54
        '
        'btnKey
        '
        Me.btnKey.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnKey.BackgroundImage = CType(resources.GetObject("btnKey.BackgroundImage"), System.Drawing.Image)
        Me.btnKey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKey.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnKey.ForeColor = System.Drawing.Color.Yellow
        Me.btnKey.Location = New System.Drawing.Point(275, 3)
        Me.btnKey.Name = "btnKey"
        Me.btnKey.Size = New System.Drawing.Size(138, 25)
        Me.btnKey.TabIndex = 55
        Me.btnKey.Text = "更多技术说明"
        Me.btnKey.UseVisualStyleBackColor = False
        '
        'FaTabStripItem3
        '
        Me.FaTabStripItem3.Controls.Add(Me.rtfTemp)
        Me.FaTabStripItem3.IsDrawn = True
        Me.FaTabStripItem3.Name = "FaTabStripItem3"
        Me.FaTabStripItem3.Size = New System.Drawing.Size(806, 699)
        Me.FaTabStripItem3.TabIndex = 3
        Me.FaTabStripItem3.Title = "学习笔记"
        '
        'rtfTemp
        '
        Me.rtfTemp.AcceptsTab = True
        Me.rtfTemp.AutoScroll = True
        Me.rtfTemp.AutoWordSelection = True
        Me.rtfTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rtfTemp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rtfTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtfTemp.DetectURLs = True
        Me.rtfTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfTemp.ForeColor = System.Drawing.Color.Maroon
        Me.rtfTemp.Location = New System.Drawing.Point(0, 0)
        Me.rtfTemp.Margin = New System.Windows.Forms.Padding(2)
        Me.rtfTemp.Name = "rtfTemp"
        Me.rtfTemp.ShowBold = True
        Me.rtfTemp.ShowBullet = True
        Me.rtfTemp.ShowCenterJustify = True
        Me.rtfTemp.ShowColors = True
        Me.rtfTemp.ShowCopy = True
        Me.rtfTemp.ShowCut = True
        Me.rtfTemp.ShowFont = True
        Me.rtfTemp.ShowItalic = True
        Me.rtfTemp.ShowLeftJustify = True
        Me.rtfTemp.ShowOpen = True
        Me.rtfTemp.ShowPaste = True
        Me.rtfTemp.ShowRedo = True
        Me.rtfTemp.ShowRightJustify = True
        Me.rtfTemp.ShowSave = True
        Me.rtfTemp.ShowStamp = True
        Me.rtfTemp.ShowStrikeout = True
        Me.rtfTemp.ShowUnderline = True
        Me.rtfTemp.ShowUndo = True
        Me.rtfTemp.Size = New System.Drawing.Size(806, 699)
        Me.rtfTemp.StampAction = RichTextBoxExtended.StampActions.EnglishDate
        Me.rtfTemp.StampColor = System.Drawing.Color.Blue
        Me.rtfTemp.TabIndex = 0
        '
        'FaTabStripItem5
        '
        Me.FaTabStripItem5.Controls.Add(Me.TableLayoutPanel3)
        Me.FaTabStripItem5.IsDrawn = True
        Me.FaTabStripItem5.Name = "FaTabStripItem5"
        Me.FaTabStripItem5.Size = New System.Drawing.Size(806, 699)
        Me.FaTabStripItem5.TabIndex = 4
        Me.FaTabStripItem5.Title = "网上资源"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.WebBrowser1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.178203!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 98.8218!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(806, 699)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 11)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(800, 685)
        Me.WebBrowser1.TabIndex = 1
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.23755!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 88.76244!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(800, 2)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(677, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 2)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "home.ico")
        Me.ImageList3.Images.SetKeyName(1, "Privado.ico")
        Me.ImageList3.Images.SetKeyName(2, "word.ico")
        Me.ImageList3.Images.SetKeyName(3, "web.ico")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.Navy
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 0
        Me.ToolTip1.UseAnimation = False
        '
        'ToolBar1
        '
        Me.ToolBar1.BackColor = System.Drawing.Color.Transparent
        Me.ToolBar1.BackgroundImage = CType(resources.GetObject("ToolBar1.BackgroundImage"), System.Drawing.Image)
        Me.ToolBar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnReload, Me.btnExpandAll, Me.btnCollAll, Me.btnSave, Me.ToolStripSeparator3, Me.btnFAQ, Me.btnHelp, Me.btnA, Me.btnClose, Me.ToolStripSeparator4, Me.labTaskName})
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.Size = New System.Drawing.Size(1014, 35)
        Me.ToolBar1.TabIndex = 4
        Me.ToolBar1.Text = "ToolStrip1"
        '
        'btnReload
        '
        Me.btnReload.ForeColor = System.Drawing.Color.White
        Me.btnReload.Image = CType(resources.GetObject("btnReload.Image"), System.Drawing.Image)
        Me.btnReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(57, 32)
        Me.btnReload.Text = "加载课程"
        Me.btnReload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnExpandAll
        '
        Me.btnExpandAll.ForeColor = System.Drawing.Color.White
        Me.btnExpandAll.Image = CType(resources.GetObject("btnExpandAll.Image"), System.Drawing.Image)
        Me.btnExpandAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExpandAll.Name = "btnExpandAll"
        Me.btnExpandAll.Size = New System.Drawing.Size(57, 32)
        Me.btnExpandAll.Text = "展开课程"
        Me.btnExpandAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCollAll
        '
        Me.btnCollAll.ForeColor = System.Drawing.Color.White
        Me.btnCollAll.Image = CType(resources.GetObject("btnCollAll.Image"), System.Drawing.Image)
        Me.btnCollAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCollAll.Name = "btnCollAll"
        Me.btnCollAll.Size = New System.Drawing.Size(57, 32)
        Me.btnCollAll.Text = "折叠课程"
        Me.btnCollAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(57, 32)
        Me.btnSave.Text = "保存笔记"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 35)
        '
        'btnFAQ
        '
        Me.btnFAQ.ForeColor = System.Drawing.Color.White
        Me.btnFAQ.Image = CType(resources.GetObject("btnFAQ.Image"), System.Drawing.Image)
        Me.btnFAQ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFAQ.Name = "btnFAQ"
        Me.btnFAQ.Size = New System.Drawing.Size(57, 32)
        Me.btnFAQ.Text = "要领指导"
        Me.btnFAQ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.ForeColor = System.Drawing.Color.White
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(33, 32)
        Me.btnHelp.Text = "帮助"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnA
        '
        Me.btnA.ForeColor = System.Drawing.Color.White
        Me.btnA.Image = CType(resources.GetObject("btnA.Image"), System.Drawing.Image)
        Me.btnA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(57, 32)
        Me.btnA.Text = "关于百育"
        Me.btnA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(33, 32)
        Me.btnClose.Text = "退出"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 35)
        '
        'labTaskName
        '
        Me.labTaskName.BackColor = System.Drawing.Color.Transparent
        Me.labTaskName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.labTaskName.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.labTaskName.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labTaskName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.labTaskName.Name = "labTaskName"
        Me.labTaskName.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.labTaskName.Size = New System.Drawing.Size(21, 32)
        Me.labTaskName.Text = "()"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1014, 755)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmMain"
        Me.Text = "自学成才-软件技能训练平台"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenu1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FaTabStrip1.ResumeLayout(False)
        Me.FaTabStripItem1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.FaTabStripItem3.ResumeLayout(False)
        Me.FaTabStripItem5.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ToolBar1.ResumeLayout(False)
        Me.ToolBar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuQuiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExpandAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCollAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolStrip
    Friend WithEvents MenuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents FaTabStrip1 As FarsiLibrary.Win.FATabStrip
    Friend WithEvents FaTabStripItem1 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FaTabStripItem3 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents rtfTemp As RichTextBoxExtended.RichTextBoxExtended
    Friend WithEvents MenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents oTv As System.Windows.Forms.TreeView
    Friend WithEvents FaTabStripItem5 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents btnA As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents labTaskName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtMedia_A As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rtfTask As RichTextBoxExtended.RichTextBoxExtended
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rtfTech As RichTextBoxExtended.RichTextBoxExtended
    Friend WithEvents AxWindowsMediaPlayer2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtMedia_B As System.Windows.Forms.TextBox
    Friend WithEvents btnKey As System.Windows.Forms.Button
    Friend WithEvents btnFAQ As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHelp As System.Windows.Forms.ToolStripButton
End Class
