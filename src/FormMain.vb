' Edits a permission YAML file in two synced views: a tree (EditTree) and a text box (EditBox).
' TextToNode parses indented text into the tree, and NodeToText writes the tree back as text, at
' two spaces per level. CommandTree is a reference list read from com.yml, and right-clicking an
' entry inserts a dotted "- top.name" line into whichever view is showing. A message filter,
' installed at Load and removed at FormClosing, takes double-clicks on EditTree to open the inline
' editor EditTextBox. DoubleClickUp, EnterDown and ClipboardNode carry state between paired event
' handlers.
Imports System.IO

''' <summary>
''' Minecraft权限配置文件编辑器
''' </summary>
Public Class FormMain
    Implements IMessageFilter

    ''' <summary>
    ''' Called only from WindowMove, to send the system move command to this form's own handle.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
    Private Const WM_SYSCOMMAND As Integer = 274, SC_MOVE As Long = 61456&, WM_NCLBUTTONDOWN As Integer = 161, HTCAPTION As Short = 2
    ''' <summary>
    ''' PreFilterMessage compares incoming messages with this value, but only those addressed to
    ''' EditTree's handle.
    ''' </summary>
    Private Const WM_LBUTTONDBLCLK As Integer = &H203
    ''' <summary>
    ''' Set by PreFilterMessage when it swallows a double-click on EditTree, then read and cleared
    ''' by the next EditTree_MouseClick.
    ''' </summary>
    Private DoubleClickUp As Boolean
    ' Mono's TreeNode loses its children on the clipboard, so the copied node is kept here too.
    Private ClipboardNode As TreeNode
    ' An Enter that closes a message box or a dialog sends its key-up to EditBox; only one whose
    ' key-down came to EditBox broke a line there.
    Private EnterDown As Boolean
    Declare Function ReleaseCapture Lib "user32.dll" () As Integer

    ''' <summary>
    ''' Only a left-button press starts the drag; any other button does nothing.
    ''' </summary>
    Private Sub WindowMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '实现无窗体下拖动窗体功能
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            ' SC_MOVE plus HTCAPTION starts a caption drag, so the window moves even though the
            ' click was not on a title bar. ReleaseCapture above releases the mouse first so the
            ' drag loop can take it.
            SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)
        End If
    End Sub

    Private Sub FormMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' This undoes the AddMessageFilter call in Load, so the application's message loop no
        ' longer hands messages to a form that is closing.
        Application.RemoveMessageFilter(Me)
    End Sub

    ''' <summary>
    ''' FontToolStrip is hidden before anything else, so it appears only on demand; CommandTree is
    ''' filled from com.yml before the double-click filter goes in.
    ''' </summary>
    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FontToolStrip.Hide()
        ReadCommandFile()
        Application.AddMessageFilter(Me)
        TextInfoLabel.Text = "Version : " + Me.ProductVersion
    End Sub

    ''' <summary>
    ''' A left click toggles expansion. A right click builds one "- root.clicked" line from the
    ''' clicked node's own text and its root's text; any levels between them are left out.
    ''' </summary>
    Private Sub CommandTree_NodeMouseClick(sender As TreeView, e As TreeNodeMouseClickEventArgs) Handles CommandTree.NodeMouseClick
        Dim NodeToAdd As TreeNode
        Dim NodeToAdd_Top, NodeToAdd_Name, Node As String
        Dim EditBox_Line As Integer, EditBox_LineCommand, EditBox_Space, Space_char As String

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If e.Node.IsExpanded Then
                e.Node.Collapse()
            Else
                e.Node.Expand()
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            NodeToAdd = e.Node

            ' The loop runs Level+1 times and the Else branch climbs one parent per pass, so the
            ' root branch fires exactly once, on the last pass.
            For i = 0 To e.Node.Level

                If NodeToAdd.Parent Is Nothing Then
                    NodeToAdd_Top = NodeToAdd.Text.ToLower.Trim
                    NodeToAdd_Name = e.Node.Text.ToLower.Trim
                    ' Example: right-clicking "TP" under "Teleport" under root "Essentials" gives
                    ' "- essentials.tp", lower-cased and trimmed.
                    Node = "- " + NodeToAdd_Top + "." + NodeToAdd_Name
                    ' A clicked node that has children gets ".*" appended, so a root with children
                    ' clicked directly gives "- essentials.essentials.*".
                    If e.Node.Nodes.Count >= 1 Then Node += ".*"

                    EditBox_Space = ""
                    ' With an empty box there is no line to measure, so the inserted line gets no
                    ' indent.
                    If EditBox.TextLength <> 0 Then
                        ' The line holding the caret, counted by the line breaks before it. Its
                        ' leading spaces are copied so the inserted line keeps the same indent.
                        EditBox_Line = EditBox.Text.Substring(0, EditBox.SelectionStart).Split(vbLf).Length - 1
                        EditBox_LineCommand = EditBox.Lines(EditBox_Line)
                        For j = 1 To EditBox_LineCommand.Length
                            Space_char = Mid(EditBox_LineCommand, j, 1)
                            If Space_char = " " Then EditBox_Space += " " Else Exit For
                        Next
                    End If

                    If EditBox.Visible Then
                        ' The new line replaces the current selection, and the copied indent
                        ' follows its line break. Example: if the caret line starts with four
                        ' spaces, "- a.b", CRLF and four spaces are inserted, leaving the caret
                        ' ready for the next entry at the same depth.
                        EditBox.SelectedText = Node + vbCrLf + EditBox_Space
                    Else
                        ' With the text view hidden, the line becomes a child of EditTree's
                        ' selected node; with no selection nothing is added.
                        NodeAdd_Command_Child(Node)
                    End If
                Else
                    NodeToAdd = NodeToAdd.Parent
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' 读取command文件
    ''' </summary>
    ''' <returns>true为读取成功，false读取失败</returns>
    ''' <remarks>根据空格生成节点</remarks>
    Public Function ReadCommandFile()
        ' Only com.yml in the working directory is read, and CommandTree is rebuilt from it using
        ' the same indentation rules as TextToNode, without the list handling.
        If File.Exists("com.yml") Then
            Dim Text As String = File.ReadAllText("com.yml")
            Dim TextLine() As String
            Text = Text.Trim
            ' Splitting on LF leaves a CR at the end of each CRLF line; the per-line Trim below
            ' removes it, and SpaceBlockLength only looks at leading spaces.
            TextLine = Text.Split(vbLf)           '文件行数组
            Dim FirstLine As Boolean '前节点是否为首个节点节点
            Dim TopSpaceLength As Integer
            Dim Node As New TreeNode, FrontNodeLevel As Integer = 0                          '父节点级别
            Dim LineText As String         '每行文本
            Dim SpaceOffset As Integer
            ' A Double, because "/" in VB always divides as floating point. An odd offset gives a
            ' fraction such as 1.5, which matches none of -1, 0 or 1.
            Dim NodeLevel As Double        '节点层级
            Dim E As Exception             'Try-Catch捕获异常信息

            CommandTree.Nodes.Clear()
            FirstLine = True
            For i As Integer = 0 To TextLine.Length - 1
                LineText = TextLine(i).Trim
                Try
                    '排除空行
                    If LineText.Length > 1 And Not LineText.StartsWith("#") Then

                        If FirstLine Then

                            ' The first kept line sets the base indent, and every later line's
                            ' depth is measured from it.
                            TopSpaceLength = SpaceBlockLength(TextLine(i))
                            Node = CommandTree.Nodes.Add(LineText)
                            FirstLine = False

                        Else

                            SpaceOffset = SpaceBlockLength(TextLine(i)) - TopSpaceLength
                            ' A line at the base indent always starts a new root, however deep the
                            ' previous line was.
                            If SpaceOffset = 0 Then
                                Node = CommandTree.Nodes.Add(LineText)
                            Else
                                ' This is the depth change from the previous kept line. Example: a
                                ' previous line at 4 spaces (depth 2) followed by one at 6 gives
                                ' 3-2=1, so a child. One at 2 gives 1-2=-1, so it goes under the
                                ' grandparent.
                                NodeLevel = SpaceOffset / 2 - FrontNodeLevel
                                If NodeLevel = -1 Then           '刚好缩进1格
                                    Node = Node.Parent.Parent.Nodes.Add(LineText)
                                ElseIf NodeLevel = 0 Then        '刚好缩进0格
                                    Node = Node.Parent.Nodes.Add(LineText)
                                ElseIf NodeLevel = 1 Then        '刚好缩进1+格
                                    Node = Node.Nodes.Add(LineText)
                                Else                             '0 ~ -1 被舍弃   不是 0 -1的奇数
                                    ' For a rise of two or more levels, the loop climbs (previous
                                    ' depth - new depth + 1) parents before adding. Example: depth
                                    ' 3 to depth 1 climbs three times to the root and adds at
                                    ' level 1. For a jump of two or more levels deeper, the range
                                    ' is empty and the line nests just one level under the
                                    ' previous one.
                                    For j As Integer = SpaceOffset / 2 To FrontNodeLevel
                                        Node = Node.Parent
                                    Next
                                    Node = Node.Nodes.Add(LineText)
                                End If
                            End If
                            ' This line's depth is stored for the next comparison; assigning the
                            ' Double to an Integer rounds any fraction.
                            FrontNodeLevel = SpaceOffset / 2

                        End If
                    End If
                Catch E
                    ' Any parse failure moves the file aside as com_old.yml, over an older one,
                    ' writes the bundled list and loads that instead. False still reports the
                    ' failure even though the tree is filled.
                    MsgBox("在第" & i & "行附近(波及±15行)转换发生了问题" & vbCrLf & "老版本权限文件重命名")
                    If File.Exists("com_old.yml") Then Kill("com_old.yml")
                    Rename("com.yml", "com_old.yml")
                    File.WriteAllText("com.yml", My.Resources.com)
                    ReadCommandFile()
                    Return False
                End Try
            Next
            Return True
        Else
            ' With no file present, the bundled list is written out and read back through the
            ' normal path.
            File.WriteAllText("com.yml", My.Resources.com)
            ReadCommandFile()
            Return True
        End If
    End Function

    ''' <summary>
    ''' These shortcuts act only while the tree has focus. Unmodified letters and keys edit nodes,
    ''' and Ctrl with S, O or N saves, opens or clears the file.
    ''' </summary>
    Private Sub EditTree_KeyDown(sender As Object, e As KeyEventArgs) Handles EditTree.KeyDown
        Select Case e.KeyCode
            Case Keys.W
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeMoveUp()
                End If
            Case Keys.S
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeMoveDown()
                ElseIf e.Control And Not e.Alt And Not e.Shift Then
                    RsaveFile()
                End If
            Case Keys.A
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeLevelUp()
                End If
            Case Keys.D
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeLevelDown()
                End If
            Case Keys.Q
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeAdd_Child()
                End If
            Case Keys.O
                If e.Control And Not e.Alt And Not e.Shift Then
                    OpenFile()
                End If
            Case Keys.N
                If e.Control And Not e.Alt And Not e.Shift Then
                    NewFile()
                End If
            Case Keys.E
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeAdd_Both()
                End If
            Case Keys.R
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeAdd_Top()
                End If
            Case Keys.Space
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    EditTree_Editing()
                End If
            Case Keys.Enter
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    EditTree_Editing()
                End If
            Case Keys.Delete
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    NodeRemove()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs for every message the application's queue dispatches. Returning True for a double-click
    ''' on EditTree keeps the TreeView from ever seeing it, so its own double-click handling never
    ''' runs, and the inline editor opens instead.
    ''' </summary>
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.HWnd.Equals(EditTree.Handle) And m.Msg = WM_LBUTTONDBLCLK Then
            EditTree_Editing()
            DoubleClickUp = True
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub EditTree_MouseClick(sender As Object, e As MouseEventArgs) Handles EditTree.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left click closes the inline editor without committing. Mono raises a click for
            ' the button-up after a swallowed double-click, which Windows does not; it is passed.
            If Not DoubleClickUp Then EditTextBox.Hide()
            DoubleClickUp = False
        Else
            ' Any non-left click puts focus back in the inline editor. A one-character selection
            ' starting at TextLength leaves the caret at the end of the text.
            EditTextBox.Focus()
            EditTextBox.Select(EditTextBox.TextLength, 1)
        End If
    End Sub

    Private Sub EditTree_MouseDown(sender As Object, e As MouseEventArgs) Handles EditTree.MouseDown
    End Sub

    ''' <summary>
    ''' Left clicks are left to the TreeView and EditTree_MouseClick. Other buttons also select the
    ''' clicked node, so keyboard and toolbar commands then act on it, and toggle its expansion.
    ''' </summary>
    Private Sub EditTree_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles EditTree.NodeMouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
        EditTree.SelectedNode = e.Node

        If e.Node.IsExpanded Then
            e.Node.Collapse()
        Else
            e.Node.Expand()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds EditTree from indented text using the same depth rules as ReadCommandFile. Lines
    ''' under "permissions:" or "inheritance:" keys are added as flat lists. The result is True on
    ''' success, or False at the first failing line.
    ''' </summary>
    Public Function TextToNode(Str)
        Dim TextLine() As String
        Dim FirstLine As Boolean
        Dim TopSpaceLength As Integer
        Dim Node As New TreeNode, FrontNodeLevel As Integer = 0
        Dim LineText As String, SpaceOffset As Integer
        Dim ItemOffset As Integer

        ' The tree is cleared up front, so a parse that fails partway leaves the nodes built from
        ' the lines before the failure.
        EditTree.Nodes.Clear()
        Str = Str.Trim
        TextLine = Str.Split(CChar(vbLf))           '文件行数组
        FirstLine = True
        For i As Integer = 0 To TextLine.Length - 1
            LineText = TextLine(i).Trim
            Try
                If LineText.Length > 1 And Not LineText.StartsWith("#") Then
                    If FirstLine Then
                        TopSpaceLength = SpaceBlockLength(TextLine(i))
                        Node = EditTree.Nodes.Add(LineText)
                        FirstLine = False
                    Else
                        SpaceOffset = SpaceBlockLength(TextLine(i)) - TopSpaceLength    '- = 上移

                        If SpaceOffset = 0 Then                      '没升没降

                            Node = EditTree.Nodes.Add(LineText)
                        Else
                            '自动添加相同级Node放置位置
                            Select Case SpaceOffset / 2 - FrontNodeLevel
                                Case -1                              '刚好缩进1格
                                    Node = Node.Parent.Parent.Nodes.Add(LineText)
                                Case 0                               '刚好缩进0格
                                    Node = Node.Parent.Nodes.Add(LineText)
                                Case 1                               '刚好缩进1+格
                                    Node = Node.Nodes.Add(LineText)
                                Case Else                            '0 ~ -1 被舍弃   不是 0 -1的奇数
                                    For j As Integer = SpaceOffset / 2 To FrontNodeLevel
                                        Node = Node.Parent
                                    Next
                                    Node = Node.Nodes.Add(LineText)
                            End Select
                            ' These keys are placed by their indent like any other line. Every
                            ' following line starting with "-" becomes their child, whatever its
                            ' indent, up to the end of the text.
                            If LineText.StartsWith("permissions:") Or LineText.StartsWith("inheritance:") Then
                                ItemOffset = 1
                                ' Past the last line the empty string is used; it doesn't start
                                ' with "-", so the While loop ends there.
                                LineText = If(i + ItemOffset < TextLine.Length, TextLine(i + ItemOffset).Trim, "")
                                While LineText.StartsWith("-")
                                    Node.Nodes.Add(LineText)
                                    ItemOffset += 1
                                    LineText = If(i + ItemOffset < TextLine.Length, TextLine(i + ItemOffset).Trim, "")
                                End While
                                ' Skips the consumed list lines, so Next lands on the first line
                                ' after them. Example: a key at 10 with items at 11 and 12 ends
                                ' with ItemOffset 3, i becomes 12, and the loop resumes at 13.
                                i = i + ItemOffset - 1
                            End If
                        End If
                        ' The stored depth is the key's own depth, not that of its list items, so
                        ' the next ordinary line is measured against the key.
                        FrontNodeLevel = SpaceOffset / 2
                    End If
                End If
            Catch Ex As Exception
                MsgBox("在第" & i & "行附近(波及±15行)转换发生了问题" & vbCrLf & "首先确定前置空格数量是2的倍数，在查看每层空格数量比")
                ' The line is found by its text with IndexOf, so when an identical line appears
                ' earlier, that earlier one is the one highlighted.
                EditBox.Select(EditBox.Text.IndexOf(EditBox.Lines(i)), EditBox.Lines(i).Length)
                Return False
            End Try
        Next
        Return True
    End Function

    Sub NodeAdd_Top()
        ' A new root with placeholder text is always appended at the end of the top level,
        ' whatever is selected.
        EditTree.Nodes.Add("待编辑")
    End Sub

    ''' <summary>
    ''' The placeholder is appended as the last child of the selected node's parent; a selected root
    ''' gets nothing.
    ''' </summary>
    Sub NodeAdd_Both()
        Dim Node, NodeFather As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            NodeFather = Nothing
            If Not Node.Parent Is Nothing Then
                NodeFather = Node.Parent
                NodeFather.Nodes.Add("待编辑")
            End If
        End If
    End Sub

    Sub NodeAdd_Child()
        Dim Node As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            ' The new placeholder is added last, and the node is expanded so it shows at once.
            Node.Nodes.Add("待编辑")
            Node.Expand()
        End If
    End Sub

    Sub NodeAdd_Command_Child(ByVal Node As String)
        Dim SelectNode As TreeNode
        If CheckNodeIsSelect() Then
            SelectNode = EditTree.SelectedNode
            SelectNode.Nodes.Add(Node)
            SelectNode.Expand()
        End If
    End Sub

    Sub NodeRemove()
        Dim Node As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            ' Remove takes the whole subtree with the node.
            Node.Remove()
        End If
    End Sub

    Sub NodeCopy()
        Dim Node As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            Clipboard.SetData("MPE_Nodes", Node)
            ' Clone copies the subtree, so later edits to the original in the tree do not change
            ' what gets pasted.
            ClipboardNode = Node.Clone()
        End If
    End Sub

    Sub NodePaste()
        Dim CNode As TreeNode = Clipboard.GetData("MPE_Nodes")
        Dim FNode As TreeNode
        ' A paste needs something on the clipboard under "MPE_Nodes". When the field copy exists
        ' too, a fresh clone of it is used instead, which carries the children and gives each
        ' paste its own node instance.
        If Not CNode Is Nothing And Not ClipboardNode Is Nothing Then CNode = ClipboardNode.Clone()
        If Not CNode Is Nothing Then
            FNode = EditTree.SelectedNode
            ' A selected child node gets the paste as a sibling. A selected root gets it as a
            ' child, and with nothing selected it becomes a root.
            If FNode Is Nothing Then
                EditTree.Nodes.Add(CNode)
            ElseIf Not FNode.Parent Is Nothing Then
                FNode.Parent.Nodes().Add(CNode)
            Else
                FNode.Nodes().Add(CNode)
            End If
        End If
    End Sub

    Sub NodeCut()
        Dim Node As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            Clipboard.SetData("MPE_Nodes", Node)
            ' The clone is taken before Remove, while the node still holds its subtree.
            ClipboardNode = Node.Clone()
            Node.Remove()
        End If
    End Sub

    Sub NodeModInsert()

        ' The template is only inserted while NodeModSelectButton reads "Default"; any other text
        ' makes this a no-op.
        If NodeModSelectButton.Text = "Default" Then                 '板模选择 默认/自定义
            Dim Node, NodeChild, NodeInfo As TreeNode '必要变量声明

            If CheckNodeIsSelect() Then                              '存在选中节点
                ' A selected root causes a new "groups:" root to be appended. A selected deeper
                ' node makes the first root receive the group, whatever its text. No selection
                ' also appends a new root.
                If EditTree.SelectedNode.Level = 0 Then
                    Node = EditTree.Nodes.Add("groups:")    '新建Groups
                Else
                    Node = EditTree.Nodes(0)                         '记录Groups
                End If
            Else
                Node = EditTree.Nodes.Add("groups:")        '新建Groups
            End If

            NodeChild = Node.Nodes.Add("groupname:")        '添加一个组
            NodeChild.Nodes.Add("default:")                 '创建节点
            NodeChild.Nodes.Add("permissions:")             '创建节点
            NodeChild.Nodes.Add("inheritance: []")          '创建节点
            NodeInfo = NodeChild.Nodes.Add("info:")         '创建节点
            NodeInfo.Nodes.Add("prefix:")
            NodeInfo.Nodes.Add("suffix: ''")
            EditTree.ExpandAll()

        End If
    End Sub

    Sub NodeMoveUp()
        Dim Node, NodeFather As TreeNode, NodeIndex As Integer
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            NodeFather = Nothing
            If Not Node.Parent Is Nothing Then NodeFather = Node.Parent
            NodeIndex = Node.Index

            ' Roots never move, and neither does a first child. Reselecting after the reinsert
            ' keeps W pressable repeatedly on the same node.
            If NodeIndex <> 0 AndAlso Not NodeFather Is Nothing Then
                Node.Remove()
                NodeFather.Nodes.Insert(NodeIndex - 1, Node)
                EditTree.SelectedNode = Node
            End If
        End If
    End Sub

    Sub NodeMoveDown()
        Dim Node, NodeFather As TreeNode, NodeIndex As Integer
        If CheckNodeIsSelect() Then                                          '是否选有节点
            Node = EditTree.SelectedNode                                     '被操作点
            NodeFather = Nothing
            If Not Node.Parent Is Nothing Then NodeFather = Node.Parent      '父节点
            If Not NodeFather Is Nothing Then                                '被操作点存在父级
                NodeIndex = Node.Index                                       '被操作点位置
                ' A last child stays put; the node is reinserted one index later and reselected,
                ' as in NodeMoveUp.
                If NodeIndex <> NodeFather.Nodes.Count - 1 Then             'NODE不是末尾NODE
                    Node.Remove()                                            '删除原位置Node
                    NodeFather.Nodes.Insert(NodeIndex + 1, Node)
                    EditTree.SelectedNode = Node
                End If
            End If
        End If
    End Sub

    Sub NodeLevelUp()
        Dim Node, NodeFather As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            NodeFather = Nothing
            ' Only nodes at level 2 or deeper move: a level-1 node has no grandparent. The node
            ' goes to the front of its grandparent's children, ahead of its old parent, and is not
            ' reselected.
            If Node.Level <> 0 Then
                If Not Node.Parent.Parent Is Nothing Then NodeFather = Node.Parent.Parent
                If Not NodeFather Is Nothing Then
                    Node.Remove()
                    NodeFather.Nodes.Insert(0, Node)
                End If
            End If
        End If
    End Sub

    Sub NodeLevelDown()
        Dim Node, NodeFatherNext, NodeFatherPrev, NodeNewFather As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            NodeFatherPrev = Nothing
            NodeFatherNext = Nothing
            NodeNewFather = Nothing
            If Node.Level <> 0 Then
                ' The siblings are read while the node is still attached, since Remove would
                ' detach it from them. Level-1 nodes never get a new parent here.
                If Not Node.Parent.Parent Is Nothing Then NodeFatherPrev = Node.PrevNode                 '先提前PREV
                If Not Node.Parent.Parent Is Nothing Then NodeFatherNext = Node.NextNode

                If Not NodeFatherPrev Is Nothing Then
                    NodeNewFather = NodeFatherPrev
                Else
                    If Not NodeFatherNext Is Nothing Then NodeNewFather = NodeFatherNext
                End If

                If Not NodeNewFather Is Nothing Then
                    Node.Remove()
                    ' The node becomes the second child of its previous sibling, or of its next
                    ' sibling when it was first; the only child where that sibling has none.
                    NodeNewFather.Nodes.Insert(Math.Min(1, NodeNewFather.Nodes.Count), Node)
                    EditTree.SelectedNode = Node
                End If
            End If
        End If
    End Sub

    Function CheckNodeIsSelect()              '是否选有节点
        ' Every node command calls this first, so with nothing selected they all do nothing.
        If Not EditTree.SelectedNode Is Nothing Then Return True Else Return False
    End Function
    Sub EditTree_Editing()
        Dim Node As TreeNode
        If CheckNodeIsSelect() Then
            Node = EditTree.SelectedNode
            EditTextBox.Show()
            ' The editor is laid over the node's own bounds, 100 pixels wider than its label.
            ' Nothing is committed here; EditTextBox_KeyDown writes the text back on Enter.
            EditTextBox.Size = New Size(Node.Bounds.Size.Width + 100, Node.Bounds.Size.Height)
            EditTextBox.Location = New Point(Node.Bounds.Location.X + 1, Node.Bounds.Location.Y)
            EditTextBox.Text = Node.Text
            EditTextBox.Focus()
            EditTextBox.Select(EditTextBox.TextLength, 1)
        End If
    End Sub

    Private Sub EditBox_KeyUp(
    ByVal sender As TextBox,
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditBox.KeyUp
        Dim Line As Integer, LineText, Space, Space_Char As String
        ' EnterDown filters out Enter releases whose press went elsewhere, such as to a closing
        ' dialog, so indentation is only copied after a line break typed in EditBox.
        If e.KeyValue = Keys.Enter And EnterDown Then
            EnterDown = False
            ' Runs on KeyUp, after the line break is in place, so the caret is already on the new
            ' line, the count of line breaks before the caret. One less gives the line just ended,
            ' whose leading spaces are repeated.
            Line = sender.Text.Substring(0, sender.SelectionStart).Split(vbLf).Length - 2
            LineText = sender.Lines(Line)
            Space = ""
            For i = 1 To LineText.Length
                Space_Char = Mid(LineText, i, 1)
                If Space_Char = " " Then Space += " " Else Exit For
            Next
            ' The copied spaces go in at the caret. Example: after Enter on "  - a.b", two spaces
            ' are inserted on the new line.
            EditBox.SelectedText = Space
        End If
    End Sub

    Private Sub EditBox_KeyDown(
    ByVal sender As TextBox,
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditBox.KeyDown
        ' Set on every key-down, so any other key pressed after Enter clears it before the KeyUp
        ' check.
        EnterDown = e.KeyCode = Keys.Enter
        Select Case e.KeyCode
            Case Keys.A
                If e.Control And Not e.Alt And Not e.Shift Then
                    sender.SelectAll()
                End If
            Case Keys.S
                If e.Control And Not e.Alt And Not e.Shift Then
                    RsaveFile()
                End If
            Case Keys.O
                If e.Control And Not e.Alt And Not e.Shift Then
                    OpenFile()
                End If
            Case Keys.N
                If e.Control And Not e.Alt And Not e.Shift Then
                    NewFile()
                End If
            Case Keys.D7
                ' Shift+7 opens FontToolStrip at the caret. Ctrl+Q types "&" itself first and then
                ' opens it. Any other key, Enter included, hides it.
                If Not e.Control And Not e.Alt And e.Shift Then
                    FontToolStripShow()
                End If
            Case Keys.Q
                If e.Control And Not e.Alt And Not e.Shift Then
                    EditBox.SelectedText = "&"
                    FontToolStripShow()
                End If
            Case Else
                FontToolStrip.Hide()
        End Select
    End Sub

    Private Sub EditBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EditBox.KeyPress
    End Sub

    ''' <summary>
    ''' A depth-first walk in tree order. It takes the first child if there is one, else the next
    ''' sibling, else climbs until an ancestor has a next sibling. The walk ends after the last
    ''' root.
    ''' </summary>
    Sub NodeToText()
        Dim Node As TreeNode

        EditBox.Clear()
        ' An empty tree leaves EditBox cleared and writes nothing.
        If EditTree.GetNodeCount(True) = 0 Then Exit Sub
        Node = EditTree.Nodes(0)
        NodeToTextAdd(Node)
        While True
            If Node.Nodes.Count <> 0 Then
                Node = Node.Nodes(0)
                NodeToTextAdd(Node)
            Else
                Do
                    If Not Node.NextNode Is Nothing Then
                        Node = Node.NextNode
                        NodeToTextAdd(Node)
                        Exit Do
                    Else
                        If Not Node.Parent Is Nothing Then
                            If Not Node.Parent.NextNode Is Nothing Then
                                Node = Node.Parent.NextNode
                                NodeToTextAdd(Node)
                                Exit Do
                            Else
                                ' When the parent has no next sibling, the climb goes on from the
                                ' parent until some ancestor has one. A root with no next sibling
                                ' ends the walk at Exit Sub.
                                Node = Node.Parent
                            End If
                        Else
                            Exit Sub
                        End If
                    End If
                Loop
            End If
        End While
    End Sub

    ''' <summary>
    ''' A root gets no indent and other nodes get two spaces per level. A child of a "permissions"
    ''' node, or any node whose text starts with "-", gets a fixed four spaces instead. Example: "-
    ''' a.b" at level 3 is written with four spaces, not six. TextToNode attaches such "-" lines by
    ''' position, whatever their indent.
    ''' </summary>
    Sub NodeToTextAdd(Node As TreeNode)
        Dim SpaceStr As String = String.Empty
        Dim Str As String = Node.Text.Trim

        If Not Node.Parent Is Nothing Then

            If Node.Parent.Text.Trim.StartsWith("permissions") Or Node.Text.StartsWith("-") Then
                SpaceStr = "    "
            Else
                For j = 0 To Node.Level - 1
                    SpaceStr += "  "
                Next
            End If
        End If
        EditBox.AppendText(SpaceStr + Str + vbCrLf)
    End Sub

    Private Sub EditTextBox_KeyDown(sender As TextBox, e As KeyEventArgs) Handles EditTextBox.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    ' Enter copies the editor text into the selected node, which exists because
                    ' the editor only opens with a selection. Escape hides the editor and drops
                    ' the text.
                    EditTree.SelectedNode.Text = EditTextBox.Text
                    EditTextBox.Hide()
                    EditTree.Focus()
                    EditTree.SelectedNode = EditTree.SelectedNode
                End If
            Case Keys.Escape
                If Not e.Control And Not e.Alt And Not e.Shift Then
                    EditTextBox.Hide()
                    FontToolStrip.Hide()
                    EditTree.Focus()
                    EditTree.SelectedNode = EditTree.SelectedNode
                End If
            Case Keys.D7
                If Not e.Control And Not e.Alt And e.Shift Then
                    FontToolStripShow()
                End If
            Case Keys.Q
                If e.Control And Not e.Alt And Not e.Shift Then
                    EditTextBox.SelectedText = "&"
                    FontToolStripShow()
                End If
            Case Else
                FontToolStrip.Hide()
        End Select
    End Sub

    Private Sub EditTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditTextBox.KeyPress
    End Sub

    Private Sub EditTextBox_LostFocus(sender As TextBox, e As EventArgs) Handles EditTextBox.LostFocus
    End Sub

    Private Sub Ts_NewButton_Click(sender As Object, e As EventArgs) Handles Ts_NewButton.Click
        NewFile()
    End Sub

    Private Sub Ts_SaveButton_Click(sender As Object, e As EventArgs) Handles Ts_SaveButton.Click
        RsaveFile()
    End Sub

    Private Sub Ts_OpenButton_Click(sender As Object, e As EventArgs) Handles Ts_OpenButton.Click
        OpenFile()
    End Sub

    Private Sub Ts_ExitButton_Click(sender As Object, e As EventArgs) Handles Ts_ExitButton.Click
        Me.Close()
    End Sub

    Private Sub Ts_AboutButton_Click(sender As Object, e As EventArgs) Handles Ts_AboutButton.Click
        MsgBox(Me.Text + vbCrLf + "Version : " + Me.ProductVersion)
    End Sub

    Private Sub CoreToolStrip_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CoreToolStrip.ItemClicked
        ' The inline editor is hidden, without committing, before any toolbar action runs.
        EditTextBox.Hide()
        Select Case e.ClickedItem.Name
            Case NewButton.Name
                NewFile()
            Case OpenButton.Name
                OpenFile()
            Case SaveButton.Name
                RsaveFile()
            Case RsaveButton.Name
                RsaveFile()
            Case NodeAddTopButton.Name
                NodeAdd_Top()
            Case NodeAddChildButton.Name
                NodeAdd_Child()
            Case NodeRemoveButton.Name
                NodeRemove()
            Case NodeCopyButton.Name
                NodeCopy()
            Case NodePasteButton.Name
                NodePaste()
            Case NodeCutButton.Name
                NodeCut()
            Case NodeModInsertButton.Name
                NodeModInsert()
            Case NodeModAddButton.Name
            Case NodeModEditButton.Name
            Case NodeMoveDownButton.Name
                NodeMoveDown()
            Case NodeMoveUpButton.Name
                NodeMoveUp()
            Case NodeAllCollapseButton.Name
                EditTree.CollapseAll()
            Case ST_HideLeft.Name
                ' These three items choose which split-container panels show: the tree only, both,
                ' or the text only.
                Container_Main.Panel2Collapsed = False
                Container_Main.Panel1Collapsed = True
            Case ST_HideNone.Name
                Container_Main.Panel1Collapsed = False
                Container_Main.Panel2Collapsed = False
            Case ST_HideRight.Name
                Container_Main.Panel1Collapsed = False
                Container_Main.Panel2Collapsed = True
            Case NodeTurnTextButton.Name
                ' Entering the text view rebuilds the text from the tree. Leaving it parses the
                ' text back, and a failed parse keeps the text view showing with the bad line
                ' selected.
                If Not EditBox.Visible Then
                    NodeToText()
                    EditBox.Show()
                    EditBox.Focus()
                    EditBox.SelectionStart = 0
                Else
                    If TextToNode(EditBox.Text) Then
                        EditBox.Hide()
                        EditTree.Focus()
                    End If
                End If
            Case NodeUnErrorButton.Name
            Case OptionButton.Name
        End Select
    End Sub

    Private Sub FontToolStrip_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles FontToolStrip.ItemClicked
        ' The text after the first underscore in the clicked item's name is sent as keystrokes to
        ' the focused control. Example: an item named "F_c" sends "c". Every item name must
        ' contain an underscore.
        SendKeys.Send(e.ClickedItem.Name.Split(New Char() {"_"c})(1))
        FontToolStrip.Hide()
    End Sub

    Sub FontToolStripShow()
        If EditBox.Visible Then
            Dim pos As Point = EditBox.GetPositionFromCharIndex(EditBox.SelectionStart)
            pos.Y += 20 '修正高度
            ' X is set to -10 and then raised to 2, so in the text view the strip always sits at x
            ' 2, 20 pixels below the caret's line.
            pos.X = -10 '修正X轴坐标
            If pos.X < 0 Then pos.X = 2
            FontToolStrip.Location = pos
            FontToolStrip.Show()
        Else
            ' In tree mode the strip is placed under the selected node, offset by the inline
            ' editor's height, so a node must be selected.
            Dim G_Pos As Point = New Point(EditTree.SelectedNode.Bounds.Location.X, EditTree.SelectedNode.Bounds.Location.Y + EditTextBox.Height)
            FontToolStrip.Location = G_Pos
            FontToolStrip.Show()
        End If
    End Sub

    Sub NewFile()
        ' A confirmation is only asked when the tree has nodes; with an empty tree EditBox is left
        ' as it is.
        If EditTree.GetNodeCount(True) <> 0 Then
            If MsgBox("确认要新建文件？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                EditTree.CollapseAll()
                EditTree.Nodes.Clear()
                EditBox.Clear()
            End If
        End If
    End Sub

    Sub OpenFile()
        Dim Dialog As New System.Windows.Forms.OpenFileDialog()
        Dialog.DefaultExt = "yml"
        Dialog.Filter = "用户组配置文件|*.yml|所有文件|*.*"
        Dialog.FileName = "groups"
        If Dialog.ShowDialog() = DialogResult.OK Then
            EditBox.Hide()
            ' The file is loaded into the hidden text box and parsed into the tree. On failure the
            ' text view is shown, with TextToNode having selected the failing line.
            EditBox.Text = File.ReadAllText(Dialog.FileName)
            If Not TextToNode(EditBox.Text) Then EditBox.Show()
        End If
    End Sub

    Sub RsaveFile()
        ' Edits in the text view are parsed into the tree first; a parse error saves nothing.
        If EditBox.Visible AndAlso Not TextToNode(EditBox.Text) Then Exit Sub
        ' A save dialog always opens, even for the Save button, and nothing happens when the tree
        ' is empty.
        If EditTree.GetNodeCount(True) <> 0 Then
            Dim Dialog As New System.Windows.Forms.SaveFileDialog()
            Dialog.DefaultExt = "yml"
            Dialog.Filter = "用户组配置文件|*.yml|所有文件|*.*"
            Dialog.FileName = "groups"
            If Dialog.ShowDialog() = DialogResult.OK Then
                ' The text is rebuilt from the tree before writing. An empty tree saves nothing.
                NodeToText()
                File.WriteAllText(Dialog.FileName, EditBox.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts leading spaces only; the first character that isn't a space, tabs included, stops the
    ''' count. Example: "  - a" gives 2, and an empty string gives 0.
    ''' </summary>
    Function SpaceBlockLength(Str As String)
        Dim Count As Integer = 0
        Dim Characters As String
        For i = 1 To Str.Length
            Characters = Mid(Str, i, 1)
            If Characters = " " Then
                Count += 1
            Else
                Exit For
            End If
        Next
        Return Count
    End Function
End Class
