''' <summary>Editing the groups file as a tree (EditTree): keys, toolbar, clipboard, rename editor.</summary>
Public Class TreeTests
    Inherits FormTest

    ''' <summary>
    ''' The node is selected first because the key presses act on the tree's selected node.
    ''' </summary>
    Private Sub KeyOn(node As TreeNode, keyData As Keys)
        Form.EditTree.SelectedNode = node
        Key(Form.EditTree, keyData)
    End Sub

    <Fact>
    Sub TreeKeys_Add_Move_ChangeLevel_AndDelete()
        Dim f = Start(), tree = f.EditTree
        ' R with nothing selected adds a root. Q adds a child under the selected node, and E adds
        ' a sibling after it, so c lands after b under a.
        Key(tree, Keys.R)
        Dim r = tree.Nodes(0)
        KeyOn(r, Keys.Q)
        Dim a = r.Nodes(0)
        KeyOn(a, Keys.Q)
        Dim b = a.Nodes(0)
        KeyOn(b, Keys.E)
        Dim c = a.Nodes(1)
        b.Text = "b" : c.Text = "c"
        ' W and S move c up and down among its siblings. D moves it under the sibling above, b.
        KeyOn(c, Keys.W)
        Assert.Equal({"c", "b"}, Texts(a.Nodes))
        KeyOn(c, Keys.S)
        Assert.Equal({"b", "c"}, Texts(a.Nodes))
        KeyOn(c, Keys.D)
        Assert.Same(b, c.Parent)
        ' A lifts c back to its former parent's level, placed before b rather than after it.
        KeyOn(c, Keys.A)
        Assert.Equal({"c", "b"}, Texts(a.Nodes))
        ' Delete removes only c. The parent a keeps b, and the tree still has its one root.
        KeyOn(c, Keys.Delete)
        Assert.Equal({"b"}, Texts(a.Nodes))
        Assert.Equal(1, tree.Nodes.Count)
    End Sub

    <Fact>
    Sub RenameEditor_CommitsWithEnter_DropsWithEscape_AndStaysOpenAfterADoubleClick()
        Dim f = Start()
        Dim node = f.EditTree.Nodes.Add("old")
        ' Space and Enter both open the rename box filled with the node's text. Enter in the box
        ' commits the edit, and Escape discards it.
        KeyOn(node, Keys.Space)
        Assert.True(f.EditTextBox.Visible)
        Assert.Equal("old", f.EditTextBox.Text)
        f.EditTextBox.Text = "new"
        Key(f.EditTextBox, Keys.Enter)
        Assert.Equal("new", node.Text)
        Assert.False(f.EditTextBox.Visible)

        KeyOn(node, Keys.Enter)
        f.EditTextBox.Text = "dropped"
        Key(f.EditTextBox, Keys.Escape)
        Assert.Equal("new", node.Text)
        Assert.False(f.EditTextBox.Visible)

        Dim up = New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        ' PreFilterMessage must report the message as handled. After it, one click leaves the
        ' rename box open, and only a second click closes it.
        Assert.True(f.PreFilterMessage(Message.Create(f.EditTree.Handle, &H203, IntPtr.Zero, IntPtr.Zero)))
        Raise(f.EditTree, "OnMouseClick", up)
        Assert.True(f.EditTextBox.Visible)
        Raise(f.EditTree, "OnMouseClick", up)
        Assert.False(f.EditTextBox.Visible)
    End Sub

    <Fact>
    Sub NewFile_WithYes_ClearsTheTree()
        Dim f = Start()
        f.EditTree.Nodes.Add("groups:")
        ' Yes answers the modal question that New asks before the tree is cleared.
        Answer("Yes")
        Click(f.NewButton)
        Assert.Equal(0, f.EditTree.Nodes.Count)
    End Sub

    <Fact>
    Sub CopyThenPaste_AndCutThenPaste_AlsoWithNothingSelected()
        Dim f = Start()
        Dim groups = f.EditTree.Nodes.Add("groups:"), admin = groups.Nodes.Add("admin:")
        admin.Nodes.Add("default: false")
        f.EditTree.SelectedNode = admin
        Click(f.NodeCopyButton)
        ' Pasting with admin still selected adds a copy beside it, and admin's child is copied as
        ' well.
        Click(f.NodePasteButton)
        Assert.Equal({"admin:", "admin:"}, Texts(groups.Nodes))
        Assert.Equal({"default: false"}, Texts(groups.Nodes(1).Nodes))

        f.EditTree.SelectedNode = groups.Nodes(1)
        ' Cut removes the selected node. Pasting with groups selected puts the node back as a
        ' child of groups.
        Click(f.NodeCutButton)
        Assert.Equal({"admin:"}, Texts(groups.Nodes))
        f.EditTree.SelectedNode = groups
        Click(f.NodePasteButton)
        Assert.Equal({"admin:", "admin:"}, Texts(groups.Nodes))

        ' The second Cut takes groups, and pasting with nothing left selected restores it at the
        ' root with both children.
        Click(f.NodeCutButton)
        Click(f.NodePasteButton)
        Assert.Equal({"groups:"}, Texts(f.EditTree.Nodes))
        Assert.Equal({"admin:", "admin:"}, Texts(f.EditTree.Nodes(0).Nodes))
    End Sub

    <Fact>
    Sub DefaultTemplate_IsInserted_AndWrittenAsValidYaml()
        Dim f = Start()
        ' On an empty tree, the template button creates a groups root with one group under it.
        Click(f.NodeModInsertButton)
        Dim group = f.EditTree.Nodes(0).Nodes(0)
        Assert.Equal("groups:", f.EditTree.Nodes(0).Text)
        Assert.Equal({"default:", "permissions:", "inheritance: []", "info:"}, Texts(group.Nodes))
        Assert.Equal({"prefix:", "suffix: ''"}, Texts(group.Nodes(3).Nodes))
        ' NodeToText is called directly. The empty quoted suffix must come out at six spaces, the
        ' depth of info's children.
        f.NodeToText()
        Assert.Contains("      suffix: ''", f.EditBox.Lines)
    End Sub

    <Fact>
    Sub CollapseAll()
        Dim f = Start()
        Dim groups = f.EditTree.Nodes.Add("groups:")
        groups.Nodes.Add("admin:").Nodes.Add("default: false")
        f.EditTree.ExpandAll()
        ' Collapsing must reach nested nodes as well as roots, so the child admin is checked too.
        Click(f.NodeAllCollapseButton)
        Assert.False(groups.IsExpanded)
        Assert.False(groups.Nodes(0).IsExpanded)
    End Sub

    <Fact>
    Sub PanelButtons_HideTheCommandList_HideTheEditor_AndRestore()
        Dim f = Start(), split = f.Container_Main
        ' Left collapses the command list panel. Right collapses the editor and shows the list
        ' again. None shows both panels.
        Click(f.ST_HideLeft)
        Assert.True(split.Panel1Collapsed)
        Click(f.ST_HideRight)
        Assert.False(split.Panel1Collapsed)
        Assert.True(split.Panel2Collapsed)
        Click(f.ST_HideNone)
        Assert.False(split.Panel1Collapsed Or split.Panel2Collapsed)
    End Sub
End Class
