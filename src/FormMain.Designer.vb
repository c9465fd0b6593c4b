<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form
    
    '窗体重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。   
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.CoreMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ts_NewButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ts_OpenButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ts_SaveButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ts_RsaveButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ts_ExitButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.帮助ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ts_AboutButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.CoreToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveButton = New System.Windows.Forms.ToolStripButton()
        Me.RsaveButton = New System.Windows.Forms.ToolStripButton()
        Me.Ts_Separator_01 = New System.Windows.Forms.ToolStripSeparator()
        Me.NodeAddTopButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeAddChildButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeRemoveButton = New System.Windows.Forms.ToolStripButton()
        Me.Ts_Separator_02 = New System.Windows.Forms.ToolStripSeparator()
        Me.NodeCopyButton = New System.Windows.Forms.ToolStripButton()
        Me.NodePasteButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeCutButton = New System.Windows.Forms.ToolStripButton()
        Me.Ts_Separator_06 = New System.Windows.Forms.ToolStripSeparator()
        Me.NodeModInsertButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeModSelectButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.NodeModAddButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeModEditButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeModRemoveButton = New System.Windows.Forms.ToolStripButton()
        Me.Ts_Separator_03 = New System.Windows.Forms.ToolStripSeparator()
        Me.NodeMoveDownButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeMoveUpButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeAllCollapseButton = New System.Windows.Forms.ToolStripButton()
        Me.Ts_Separator_04 = New System.Windows.Forms.ToolStripSeparator()
        Me.ST_HideLeft = New System.Windows.Forms.ToolStripButton()
        Me.ST_HideNone = New System.Windows.Forms.ToolStripButton()
        Me.ST_HideRight = New System.Windows.Forms.ToolStripButton()
        Me.NodeTurnTextButton = New System.Windows.Forms.ToolStripButton()
        Me.NodeUnErrorButton = New System.Windows.Forms.ToolStripButton()
        Me.Ts_Separator_05 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionButton = New System.Windows.Forms.ToolStripButton()
        Me.TabCloseButton = New System.Windows.Forms.ToolStripButton()
        Me.Container_Main = New System.Windows.Forms.SplitContainer()
        Me.CommandTree = New System.Windows.Forms.TreeView()
        Me.FontToolStrip = New System.Windows.Forms.ToolStrip()
        Me.FColorButton_c = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_4 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_e = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_6 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_a = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_2 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_b = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_3 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_1 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_9 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_d = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_5 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_f = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_7 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_8 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_0 = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_l = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_n = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_o = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_m = New System.Windows.Forms.ToolStripButton()
        Me.FColorButton_r = New System.Windows.Forms.ToolStripButton()
        Me.EditTextBox = New System.Windows.Forms.TextBox()
        Me.EditBox = New System.Windows.Forms.TextBox()
        Me.EditTree = New System.Windows.Forms.TreeView()
        Me.AppStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.AppTipLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextInfoLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CoreMenuStrip.SuspendLayout()
        Me.CoreToolStrip.SuspendLayout()
        Me.Container_Main.Panel1.SuspendLayout
        Me.Container_Main.Panel2.SuspendLayout
        Me.Container_Main.SuspendLayout
        Me.FontToolStrip.SuspendLayout
        Me.AppStatusStrip.SuspendLayout
        Me.SuspendLayout
        '
        'CoreMenuStrip
        '
        Me.CoreMenuStrip.AutoSize = false
        Me.CoreMenuStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CoreMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.编辑ToolStripMenuItem, Me.帮助ToolStripMenuItem})
        Me.CoreMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.CoreMenuStrip.Name = "CoreMenuStrip"
        Me.CoreMenuStrip.Size = New System.Drawing.Size(900, 24)
        Me.CoreMenuStrip.TabIndex = 11
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ts_NewButton, Me.Ts_OpenButton, Me.Ts_SaveButton, Me.Ts_RsaveButton, Me.ToolStripSeparator1, Me.Ts_ExitButton})
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.文件ToolStripMenuItem.Text = "文件"
        '
        'Ts_NewButton
        '
        Me.Ts_NewButton.Name = "Ts_NewButton"
        Me.Ts_NewButton.Size = New System.Drawing.Size(122, 22)
        Me.Ts_NewButton.Text = "新建"
        '
        'Ts_OpenButton
        '
        Me.Ts_OpenButton.Name = "Ts_OpenButton"
        Me.Ts_OpenButton.Size = New System.Drawing.Size(122, 22)
        Me.Ts_OpenButton.Text = "打开"
        '
        'Ts_SaveButton
        '
        Me.Ts_SaveButton.Name = "Ts_SaveButton"
        Me.Ts_SaveButton.Size = New System.Drawing.Size(122, 22)
        Me.Ts_SaveButton.Text = "保存"
        '
        'Ts_RsaveButton
        '
        Me.Ts_RsaveButton.Name = "Ts_RsaveButton"
        Me.Ts_RsaveButton.Size = New System.Drawing.Size(122, 22)
        Me.Ts_RsaveButton.Text = "另存为"
        Me.Ts_RsaveButton.Visible = false
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(119, 6)
        '
        'Ts_ExitButton
        '
        Me.Ts_ExitButton.Name = "Ts_ExitButton"
        Me.Ts_ExitButton.Size = New System.Drawing.Size(122, 22)
        Me.Ts_ExitButton.Text = "退出程序"
        '
        '编辑ToolStripMenuItem
        '
        Me.编辑ToolStripMenuItem.Name = "编辑ToolStripMenuItem"
        Me.编辑ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.编辑ToolStripMenuItem.Text = "编辑"
        '
        '帮助ToolStripMenuItem
        '
        Me.帮助ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ts_AboutButton})
        Me.帮助ToolStripMenuItem.Name = "帮助ToolStripMenuItem"
        Me.帮助ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.帮助ToolStripMenuItem.Text = "帮助"
        '
        'Ts_AboutButton
        '
        Me.Ts_AboutButton.Name = "Ts_AboutButton"
        Me.Ts_AboutButton.Size = New System.Drawing.Size(122, 22)
        Me.Ts_AboutButton.Text = "关于软件"
        '
        'CoreToolStrip
        '
        Me.CoreToolStrip.AutoSize = false
        Me.CoreToolStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CoreToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CoreToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewButton, Me.OpenButton, Me.SaveButton, Me.RsaveButton, Me.Ts_Separator_01, Me.NodeAddTopButton, Me.NodeAddChildButton, Me.NodeRemoveButton, Me.Ts_Separator_02, Me.NodeCopyButton, Me.NodePasteButton, Me.NodeCutButton, Me.Ts_Separator_06, Me.NodeModInsertButton, Me.NodeModSelectButton, Me.NodeModAddButton, Me.NodeModEditButton, Me.NodeModRemoveButton, Me.Ts_Separator_03, Me.NodeMoveDownButton, Me.NodeMoveUpButton, Me.NodeAllCollapseButton, Me.Ts_Separator_04, Me.ST_HideLeft, Me.ST_HideNone, Me.ST_HideRight, Me.NodeTurnTextButton, Me.NodeUnErrorButton, Me.Ts_Separator_05, Me.OptionButton, Me.TabCloseButton})
        Me.CoreToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.CoreToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.CoreToolStrip.Name = "CoreToolStrip"
        Me.CoreToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CoreToolStrip.Size = New System.Drawing.Size(900, 24)
        Me.CoreToolStrip.TabIndex = 12
        '
        'NewButton
        '
        Me.NewButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewButton.Image = My.Resources.Resources.icon_new
        Me.NewButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewButton.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(23, 21)
        Me.NewButton.Text = "新建"
        '
        'OpenButton
        '
        Me.OpenButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenButton.Image = My.Resources.Resources.icon_open
        Me.OpenButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(23, 21)
        Me.OpenButton.Text = "打开"
        '
        'SaveButton
        '
        Me.SaveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveButton.Image = My.Resources.Resources.icon_save
        Me.SaveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(23, 21)
        Me.SaveButton.Text = "保存"
        '
        'RsaveButton
        '
        Me.RsaveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RsaveButton.Image = My.Resources.Resources.icon_rsave
        Me.RsaveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RsaveButton.Name = "RsaveButton"
        Me.RsaveButton.Size = New System.Drawing.Size(23, 21)
        Me.RsaveButton.Text = "另存为"
        '
        'Ts_Separator_01
        '
        Me.Ts_Separator_01.AutoSize = false
        Me.Ts_Separator_01.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Ts_Separator_01.Name = "Ts_Separator_01"
        Me.Ts_Separator_01.Size = New System.Drawing.Size(6, 20)
        '
        'NodeAddTopButton
        '
        Me.NodeAddTopButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeAddTopButton.Image = My.Resources.Resources.icon_nodeaddtop
        Me.NodeAddTopButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeAddTopButton.Name = "NodeAddTopButton"
        Me.NodeAddTopButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeAddTopButton.Text = "创建顶级节点"
        '
        'NodeAddChildButton
        '
        Me.NodeAddChildButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeAddChildButton.Image = My.Resources.Resources.icon_nodeaddchild
        Me.NodeAddChildButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeAddChildButton.Name = "NodeAddChildButton"
        Me.NodeAddChildButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeAddChildButton.Text = "创建子集节点"
        '
        'NodeRemoveButton
        '
        Me.NodeRemoveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeRemoveButton.Image = My.Resources.Resources.icon_nodedelete
        Me.NodeRemoveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeRemoveButton.Name = "NodeRemoveButton"
        Me.NodeRemoveButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeRemoveButton.Text = "删除选中节点"
        '
        'Ts_Separator_02
        '
        Me.Ts_Separator_02.AutoSize = false
        Me.Ts_Separator_02.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Ts_Separator_02.Name = "Ts_Separator_02"
        Me.Ts_Separator_02.Size = New System.Drawing.Size(6, 20)
        '
        'NodeCopyButton
        '
        Me.NodeCopyButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeCopyButton.Image = My.Resources.Resources.icon_copy
        Me.NodeCopyButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeCopyButton.Name = "NodeCopyButton"
        Me.NodeCopyButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeCopyButton.Text = "复制所选中的节点"
        '
        'NodePasteButton
        '
        Me.NodePasteButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodePasteButton.Image = My.Resources.Resources.icon_paste
        Me.NodePasteButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodePasteButton.Name = "NodePasteButton"
        Me.NodePasteButton.Size = New System.Drawing.Size(23, 21)
        Me.NodePasteButton.Text = "粘贴所复制的节点"
        '
        'NodeCutButton
        '
        Me.NodeCutButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeCutButton.Image = My.Resources.Resources.icon_nodecut
        Me.NodeCutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeCutButton.Name = "NodeCutButton"
        Me.NodeCutButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeCutButton.Text = "剪切所选中的节点"
        '
        'Ts_Separator_06
        '
        Me.Ts_Separator_06.AutoSize = false
        Me.Ts_Separator_06.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Ts_Separator_06.Name = "Ts_Separator_06"
        Me.Ts_Separator_06.Size = New System.Drawing.Size(6, 20)
        '
        'NodeModInsertButton
        '
        Me.NodeModInsertButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeModInsertButton.Image = My.Resources.Resources.icon_nodemodinset
        Me.NodeModInsertButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeModInsertButton.Name = "NodeModInsertButton"
        Me.NodeModInsertButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeModInsertButton.Text = "插入版模"
        '
        'NodeModSelectButton
        '
        Me.NodeModSelectButton.AutoSize = false
        Me.NodeModSelectButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NodeModSelectButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NodeModSelectButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeModSelectButton.Name = "NodeModSelectButton"
        Me.NodeModSelectButton.Size = New System.Drawing.Size(100, 22)
        Me.NodeModSelectButton.Text = "Default"
        Me.NodeModSelectButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NodeModAddButton
        '
        Me.NodeModAddButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeModAddButton.Image = My.Resources.Resources.icon_nodemodadd
        Me.NodeModAddButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeModAddButton.Name = "NodeModAddButton"
        Me.NodeModAddButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeModAddButton.Text = "新建版模"
        '
        'NodeModEditButton
        '
        Me.NodeModEditButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeModEditButton.Image = My.Resources.Resources.icon_nodemodedit
        Me.NodeModEditButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeModEditButton.Name = "NodeModEditButton"
        Me.NodeModEditButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeModEditButton.Text = "编辑版模"
        '
        'NodeModRemoveButton
        '
        Me.NodeModRemoveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeModRemoveButton.Image = My.Resources.Resources.icon_nodemodremove
        Me.NodeModRemoveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeModRemoveButton.Name = "NodeModRemoveButton"
        Me.NodeModRemoveButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeModRemoveButton.Text = "删除版模"
        '
        'Ts_Separator_03
        '
        Me.Ts_Separator_03.AutoSize = false
        Me.Ts_Separator_03.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Ts_Separator_03.Name = "Ts_Separator_03"
        Me.Ts_Separator_03.Size = New System.Drawing.Size(6, 20)
        '
        'NodeMoveDownButton
        '
        Me.NodeMoveDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeMoveDownButton.Image = My.Resources.Resources.icon_nodemovedown
        Me.NodeMoveDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeMoveDownButton.Name = "NodeMoveDownButton"
        Me.NodeMoveDownButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeMoveDownButton.Text = "向下移动"
        '
        'NodeMoveUpButton
        '
        Me.NodeMoveUpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeMoveUpButton.Image = My.Resources.Resources.icon_nodemoveup
        Me.NodeMoveUpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeMoveUpButton.Name = "NodeMoveUpButton"
        Me.NodeMoveUpButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeMoveUpButton.Text = "向上移动"
        '
        'NodeAllCollapseButton
        '
        Me.NodeAllCollapseButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeAllCollapseButton.Image = My.Resources.Resources.icon_nodeallcol
        Me.NodeAllCollapseButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeAllCollapseButton.Name = "NodeAllCollapseButton"
        Me.NodeAllCollapseButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeAllCollapseButton.Text = "折叠所有节点"
        '
        'Ts_Separator_04
        '
        Me.Ts_Separator_04.AutoSize = false
        Me.Ts_Separator_04.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Ts_Separator_04.Name = "Ts_Separator_04"
        Me.Ts_Separator_04.Size = New System.Drawing.Size(6, 20)
        '
        'ST_HideLeft
        '
        Me.ST_HideLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ST_HideLeft.Image = My.Resources.Resources.icon_splitcontainerhide
        Me.ST_HideLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ST_HideLeft.Name = "ST_HideLeft"
        Me.ST_HideLeft.Size = New System.Drawing.Size(23, 21)
        Me.ST_HideLeft.Text = "折叠代码栏"
        '
        'ST_HideNone
        '
        Me.ST_HideNone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ST_HideNone.Image = My.Resources.Resources.icon_splitcontainernormal
        Me.ST_HideNone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ST_HideNone.Name = "ST_HideNone"
        Me.ST_HideNone.Size = New System.Drawing.Size(23, 21)
        Me.ST_HideNone.Text = "还原界面"
        '
        'ST_HideRight
        '
        Me.ST_HideRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ST_HideRight.Image = My.Resources.Resources.icon_splitcontainershow
        Me.ST_HideRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ST_HideRight.Name = "ST_HideRight"
        Me.ST_HideRight.Size = New System.Drawing.Size(23, 21)
        Me.ST_HideRight.Text = "折叠编辑栏"
        '
        'NodeTurnTextButton
        '
        Me.NodeTurnTextButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeTurnTextButton.Image = My.Resources.Resources.icon_turntotext
        Me.NodeTurnTextButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeTurnTextButton.Name = "NodeTurnTextButton"
        Me.NodeTurnTextButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeTurnTextButton.Text = "节点与文本形式互相转换"
        '
        'NodeUnErrorButton
        '
        Me.NodeUnErrorButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NodeUnErrorButton.Image = My.Resources.Resources.icon_tabclose
        Me.NodeUnErrorButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NodeUnErrorButton.Name = "NodeUnErrorButton"
        Me.NodeUnErrorButton.Size = New System.Drawing.Size(23, 21)
        Me.NodeUnErrorButton.Text = "检测错误"
        Me.NodeUnErrorButton.Visible = false
        '
        'Ts_Separator_05
        '
        Me.Ts_Separator_05.AutoSize = false
        Me.Ts_Separator_05.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Ts_Separator_05.Name = "Ts_Separator_05"
        Me.Ts_Separator_05.Size = New System.Drawing.Size(6, 20)
        '
        'OptionButton
        '
        Me.OptionButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionButton.Image = My.Resources.Resources.icon_cog
        Me.OptionButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OptionButton.Name = "OptionButton"
        Me.OptionButton.Size = New System.Drawing.Size(23, 21)
        Me.OptionButton.Text = "打开设置面板"
        '
        'TabCloseButton
        '
        Me.TabCloseButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TabCloseButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TabCloseButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TabCloseButton.Name = "TabCloseButton"
        Me.TabCloseButton.Size = New System.Drawing.Size(23, 21)
        Me.TabCloseButton.Visible = false
        '
        'Container_Main
        '
        Me.Container_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top _
            Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Container_Main.BackColor = System.Drawing.Color.White
        Me.Container_Main.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Container_Main.Location = New System.Drawing.Point(0, 48)
        Me.Container_Main.Name = "Container_Main"
        '
        'Container_Main.Panel1
        '
        Me.Container_Main.Panel1.BackColor = System.Drawing.Color.Black
        Me.Container_Main.Panel1.Controls.Add(Me.CommandTree)
        '
        'Container_Main.Panel2
        '
        Me.Container_Main.Panel2.BackColor = System.Drawing.Color.Black
        Me.Container_Main.Panel2.Controls.Add(Me.FontToolStrip)
        Me.Container_Main.Panel2.Controls.Add(Me.EditTextBox)
        Me.Container_Main.Panel2.Controls.Add(Me.EditBox)
        Me.Container_Main.Panel2.Controls.Add(Me.EditTree)
        Me.Container_Main.Size = New System.Drawing.Size(900, 530)
        Me.Container_Main.SplitterDistance = 180
        Me.Container_Main.SplitterWidth = 1
        Me.Container_Main.TabIndex = 0
        '
        'CommandTree
        '
        Me.CommandTree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top _
            Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CommandTree.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CommandTree.ItemHeight = 16
        Me.CommandTree.Location = New System.Drawing.Point(1, 1)
        Me.CommandTree.Name = "CommandTree"
        Me.CommandTree.ShowPlusMinus = false
        Me.CommandTree.ShowRootLines = false
        Me.CommandTree.Size = New System.Drawing.Size(178, 528)
        Me.CommandTree.TabIndex = 2
        '
        'FontToolStrip
        '
        Me.FontToolStrip.AutoSize = false
        Me.FontToolStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FontToolStrip.CanOverflow = false
        Me.FontToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.FontToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.FontToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FColorButton_c, Me.FColorButton_4, Me.FColorButton_e, Me.FColorButton_6, Me.FColorButton_a, Me.FColorButton_2, Me.FColorButton_b, Me.FColorButton_3, Me.FColorButton_1, Me.FColorButton_9, Me.FColorButton_d, Me.FColorButton_5, Me.FColorButton_f, Me.FColorButton_7, Me.FColorButton_8, Me.FColorButton_0, Me.FColorButton_l, Me.FColorButton_n, Me.FColorButton_o, Me.FColorButton_m, Me.FColorButton_r})
        Me.FontToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.FontToolStrip.Location = New System.Drawing.Point(367, 94)
        Me.FontToolStrip.Name = "FontToolStrip"
        Me.FontToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.FontToolStrip.Size = New System.Drawing.Size(265, 50)
        Me.FontToolStrip.TabIndex = 16
        Me.FontToolStrip.Text = "ToolStrip1"
        '
        'FColorButton_c
        '
        Me.FColorButton_c.AutoSize = false
        Me.FColorButton_c.BackColor = System.Drawing.Color.Red
        Me.FColorButton_c.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_c.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_c.Name = "FColorButton_c"
        Me.FColorButton_c.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_c.Text = "红色 ( &C )"
        '
        'FColorButton_4
        '
        Me.FColorButton_4.AutoSize = false
        Me.FColorButton_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.FColorButton_4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_4.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_4.Name = "FColorButton_4"
        Me.FColorButton_4.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_4.Text = "深红 ( &4 )"
        '
        'FColorButton_e
        '
        Me.FColorButton_e.AutoSize = false
        Me.FColorButton_e.BackColor = System.Drawing.Color.Yellow
        Me.FColorButton_e.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_e.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_e.Name = "FColorButton_e"
        Me.FColorButton_e.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_e.Text = "黄色 ( &E )"
        '
        'FColorButton_6
        '
        Me.FColorButton_6.AutoSize = false
        Me.FColorButton_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.FColorButton_6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_6.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_6.Name = "FColorButton_6"
        Me.FColorButton_6.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_6.Text = "橙色 ( &6 )"
        '
        'FColorButton_a
        '
        Me.FColorButton_a.AutoSize = false
        Me.FColorButton_a.BackColor = System.Drawing.Color.Lime
        Me.FColorButton_a.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_a.ImageTransparentColor = System.Drawing.Color.Maroon
        Me.FColorButton_a.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_a.Name = "FColorButton_a"
        Me.FColorButton_a.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_a.Text = "鲜绿 ( &A )"
        '
        'FColorButton_2
        '
        Me.FColorButton_2.AutoSize = false
        Me.FColorButton_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.FColorButton_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_2.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_2.Name = "FColorButton_2"
        Me.FColorButton_2.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_2.Text = "绿色 ( &2 )"
        '
        'FColorButton_b
        '
        Me.FColorButton_b.AutoSize = false
        Me.FColorButton_b.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.FColorButton_b.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_b.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_b.Name = "FColorButton_b"
        Me.FColorButton_b.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_b.Text = "水蓝 ( &B )"
        '
        'FColorButton_3
        '
        Me.FColorButton_3.AutoSize = false
        Me.FColorButton_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.FColorButton_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_3.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_3.Name = "FColorButton_3"
        Me.FColorButton_3.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_3.Text = "湖蓝 ( &3 )"
        '
        'FColorButton_1
        '
        Me.FColorButton_1.AutoSize = false
        Me.FColorButton_1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.FColorButton_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_1.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_1.Name = "FColorButton_1"
        Me.FColorButton_1.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_1.Text = "蓝色 ( &1 )"
        '
        'FColorButton_9
        '
        Me.FColorButton_9.AutoSize = false
        Me.FColorButton_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.FColorButton_9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_9.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_9.Name = "FColorButton_9"
        Me.FColorButton_9.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_9.Text = "紫蓝 ( &9 )"
        '
        'FColorButton_d
        '
        Me.FColorButton_d.AutoSize = false
        Me.FColorButton_d.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.FColorButton_d.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_d.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_d.Name = "FColorButton_d"
        Me.FColorButton_d.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_d.Text = "粉红 ( &D )"
        '
        'FColorButton_5
        '
        Me.FColorButton_5.AutoSize = false
        Me.FColorButton_5.BackColor = System.Drawing.Color.Fuchsia
        Me.FColorButton_5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_5.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_5.Name = "FColorButton_5"
        Me.FColorButton_5.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_5.Text = "紫色 ( &5 )"
        '
        'FColorButton_f
        '
        Me.FColorButton_f.AutoSize = false
        Me.FColorButton_f.BackColor = System.Drawing.Color.White
        Me.FColorButton_f.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_f.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_f.Name = "FColorButton_f"
        Me.FColorButton_f.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_f.Text = "白色 ( &F )"
        '
        'FColorButton_7
        '
        Me.FColorButton_7.AutoSize = false
        Me.FColorButton_7.BackColor = System.Drawing.Color.Silver
        Me.FColorButton_7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_7.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_7.Name = "FColorButton_7"
        Me.FColorButton_7.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_7.Text = "灰色 ( &7 )"
        '
        'FColorButton_8
        '
        Me.FColorButton_8.AutoSize = false
        Me.FColorButton_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.FColorButton_8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_8.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_8.Name = "FColorButton_8"
        Me.FColorButton_8.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_8.Text = "深灰 ( &8 )"
        '
        'FColorButton_0
        '
        Me.FColorButton_0.AutoSize = false
        Me.FColorButton_0.BackColor = System.Drawing.Color.Black
        Me.FColorButton_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.FColorButton_0.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_0.Name = "FColorButton_0"
        Me.FColorButton_0.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_0.Text = "黑色 ( &0 )"
        '
        'FColorButton_l
        '
        Me.FColorButton_l.AutoSize = false
        Me.FColorButton_l.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FColorButton_l.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.FColorButton_l.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_l.Name = "FColorButton_l"
        Me.FColorButton_l.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_l.Text = "I"
        '
        'FColorButton_n
        '
        Me.FColorButton_n.AutoSize = false
        Me.FColorButton_n.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FColorButton_n.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.FColorButton_n.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_n.Name = "FColorButton_n"
        Me.FColorButton_n.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_n.Text = "N"
        '
        'FColorButton_o
        '
        Me.FColorButton_o.AutoSize = false
        Me.FColorButton_o.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FColorButton_o.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.FColorButton_o.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_o.Name = "FColorButton_o"
        Me.FColorButton_o.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_o.Text = "O"
        '
        'FColorButton_m
        '
        Me.FColorButton_m.AutoSize = false
        Me.FColorButton_m.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FColorButton_m.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.FColorButton_m.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_m.Name = "FColorButton_m"
        Me.FColorButton_m.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_m.Text = "M"
        '
        'FColorButton_r
        '
        Me.FColorButton_r.AutoSize = false
        Me.FColorButton_r.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FColorButton_r.Margin = New System.Windows.Forms.Padding(0)
        Me.FColorButton_r.Name = "FColorButton_r"
        Me.FColorButton_r.Size = New System.Drawing.Size(24, 24)
        Me.FColorButton_r.Text = "R"
        '
        'EditTextBox
        '
        Me.EditTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EditTextBox.Location = New System.Drawing.Point(618, 3)
        Me.EditTextBox.Name = "EditTextBox"
        Me.EditTextBox.Size = New System.Drawing.Size(98, 23)
        Me.EditTextBox.TabIndex = 2
        Me.EditTextBox.Visible = false
        '
        'EditBox
        '
        Me.EditBox.AcceptsTab = true
        Me.EditBox.AllowDrop = true
        Me.EditBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top _
            Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EditBox.Location = New System.Drawing.Point(1, 1)
        Me.EditBox.Multiline = true
        Me.EditBox.Name = "EditBox"
        Me.EditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBox.Size = New System.Drawing.Size(717, 526)
        Me.EditBox.TabIndex = 1
        Me.EditBox.Visible = false
        Me.EditBox.WordWrap = false
        '
        'EditTree
        '
        Me.EditTree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top _
            Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditTree.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EditTree.Location = New System.Drawing.Point(1, 1)
        Me.EditTree.Name = "EditTree"
        Me.EditTree.Size = New System.Drawing.Size(717, 528)
        Me.EditTree.TabIndex = 0
        '
        'AppStatusStrip
        '
        Me.AppStatusStrip.BackColor = System.Drawing.Color.White
        Me.AppStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AppTipLabel, Me.TextInfoLabel})
        Me.AppStatusStrip.Location = New System.Drawing.Point(0, 578)
        Me.AppStatusStrip.Name = "AppStatusStrip"
        Me.AppStatusStrip.Size = New System.Drawing.Size(900, 22)
        Me.AppStatusStrip.TabIndex = 15
        '
        'AppTipLabel
        '
        Me.AppTipLabel.Name = "AppTipLabel"
        Me.AppTipLabel.Size = New System.Drawing.Size(851, 17)
        Me.AppTipLabel.Spring = true
        Me.AppTipLabel.Text = "感谢使用 Minecraft Permission Editor"
        Me.AppTipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextInfoLabel
        '
        Me.TextInfoLabel.Name = "TextInfoLabel"
        Me.TextInfoLabel.Size = New System.Drawing.Size(34, 17)
        Me.TextInfoLabel.Text = "TEXT"
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.Container_Main)
        Me.Controls.Add(Me.CoreToolStrip)
        Me.Controls.Add(Me.CoreMenuStrip)
        Me.Controls.Add(Me.AppStatusStrip)
        Me.DoubleBuffered = true
        Me.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "FormMain"
        Me.Text = "Minecraft Permission Editor"
        Me.CoreMenuStrip.ResumeLayout(false)
        Me.CoreMenuStrip.PerformLayout
        Me.CoreToolStrip.ResumeLayout(false)
        Me.CoreToolStrip.PerformLayout
        Me.Container_Main.Panel1.ResumeLayout(false)
        Me.Container_Main.Panel2.ResumeLayout(false)
        Me.Container_Main.Panel2.PerformLayout
        Me.Container_Main.ResumeLayout(false)
        Me.FontToolStrip.ResumeLayout(false)
        Me.FontToolStrip.PerformLayout
        Me.AppStatusStrip.ResumeLayout(false)
        Me.AppStatusStrip.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents CoreMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_NewButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_OpenButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_SaveButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_RsaveButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ts_ExitButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_AboutButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CoreToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RsaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ts_Separator_01 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NodeAddTopButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeAddChildButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeRemoveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ts_Separator_02 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NodeCopyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodePasteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeCutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ts_Separator_06 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NodeModInsertButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeModSelectButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents NodeModAddButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeModEditButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeModRemoveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ts_Separator_03 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NodeMoveDownButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeMoveUpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeAllCollapseButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ts_Separator_04 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ST_HideLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents ST_HideNone As System.Windows.Forms.ToolStripButton
    Friend WithEvents ST_HideRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeTurnTextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ts_Separator_05 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptionButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabCloseButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Container_Main As System.Windows.Forms.SplitContainer
    Friend WithEvents CommandTree As System.Windows.Forms.TreeView
    Friend WithEvents EditTree As System.Windows.Forms.TreeView
    Friend WithEvents AppStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents AppTipLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextInfoLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EditTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditBox As System.Windows.Forms.TextBox
    Friend WithEvents FontToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents FColorButton_c As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_e As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_a As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_b As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_d As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_f As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_l As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_n As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_o As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_m As System.Windows.Forms.ToolStripButton
    Friend WithEvents FColorButton_r As System.Windows.Forms.ToolStripButton
    Friend WithEvents NodeUnErrorButton As System.Windows.Forms.ToolStripButton

    
End Class
