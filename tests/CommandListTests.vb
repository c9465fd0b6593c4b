''' <summary>The command list (CommandTree) and the program's start, exit and About.</summary>
Public Class CommandListTests
    Inherits FormTest

    ''' <summary>
    ''' With no com.yml in the fresh working folder, loading is expected to write the bundled
    ''' resource out unchanged and then build the tree from it, one root per plugin.
    ''' </summary>
    <Fact>
    Sub Start_ShowsTheVersion_AndWritesAndLoadsTheBundledList()
        ' Start shows the form and pumps events, so the form's load has already run before any
        ' assert.
        Dim f = Start()
        Assert.Equal("Version : " + f.ProductVersion, f.TextInfoLabel.Text)
        Assert.Equal(Global.Minecraft_Permission_Editor.My.Resources.com, File.ReadAllText("com.yml"))
        Assert.Equal({"essentials", "modifyworld", "worldedit", "permissions"}, Texts(f.CommandTree.Nodes))
        ' Nodes(0).Nodes(0) is essentials' first command, home, and its second child must be
        ' home.others, so the bundled list nests at least three levels deep.
        Assert.Equal("home.others", f.CommandTree.Nodes(0).Nodes(0).Nodes(1).Text)
    End Sub

    <Fact>
    Sub AnExistingComYml_IsLoaded_EachPluginARoot()
        ' Two spaces of indent make a child. The four-space line becomes a grandchild of
        ' worldedit, and brush, back at two spaces, is wand's sibling again.
        File.WriteAllText("com.yml", "essentials" & vbLf & "  ban" & vbLf & "  kick" & vbLf & "worldedit" & vbLf & "  wand" & vbLf & "    wand.use" & vbLf & "  brush" & vbLf)
        Dim f = Start()
        Assert.Equal({"essentials", "worldedit"}, Texts(f.CommandTree.Nodes))
        Assert.Equal({"ban", "kick"}, Texts(f.CommandTree.Nodes(0).Nodes))
        Assert.Equal("wand.use", f.CommandTree.Nodes(1).Nodes(0).Nodes(0).Text)
        Assert.Equal("brush", f.CommandTree.Nodes(1).Nodes(1).Text)
    End Sub

    <Fact>
    Sub AComYmlThatFailsToParse_IsRenamed_OverAnOlderOne_AndTheBundledListLoaded()
        ' Indents of 0, 2, 3 and 1 spaces. The last line, at one space, matches no earlier indent
        ' level.
        Dim bad = "one" & vbLf & "  two" & vbLf & "   three" & vbLf & " four"
        File.WriteAllText("com.yml", bad)
        ' A com_old.yml already in place shows that the rename replaces it rather than stopping on
        ' it.
        File.WriteAllText("com_old.yml", "an older list")
        ' Answer must be queued before Start, because the message box about the failed parse is
        ' modal and blocks Start until OK is clicked.
        Answer("OK")
        Dim f = Start()
        Assert.Equal(bad, File.ReadAllText("com_old.yml"))
        Assert.Equal(Global.Minecraft_Permission_Editor.My.Resources.com, File.ReadAllText("com.yml"))
        Assert.Equal("essentials", f.CommandTree.Nodes(0).Text)
    End Sub

    <Fact>
    Sub LeftClick_ExpandsThenCollapses()
        Dim f = Start()
        Dim plugin = f.CommandTree.Nodes(0)
        ' The same left-click args are raised twice and must give opposite results.
        Dim click = New TreeNodeMouseClickEventArgs(plugin, MouseButtons.Left, 1, 0, 0)
        Raise(f.CommandTree, "OnNodeMouseClick", click)
        Assert.True(plugin.IsExpanded)
        Raise(f.CommandTree, "OnNodeMouseClick", click)
        Assert.False(plugin.IsExpanded)
    End Sub

    <Fact>
    Sub RightClick_InsertsThePermission_UnderTheSelectedNode_OrAtTheCaretWithItsIndent()
        Dim f = Start()
        Dim home = f.CommandTree.Nodes(0).Nodes(0)
        ' The selected EditTree node decides where a right-click inserts while the tree view is
        ' showing.
        Dim group = f.EditTree.Nodes.Add("permissions:")
        f.EditTree.SelectedNode = group
        ' The inserted text is built from the node's path. Home, which has children, gives
        ' essentials.home.*, while its leaf child home.others gives no wildcard.
        Raise(f.CommandTree, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(home, MouseButtons.Right, 1, 0, 0))
        Raise(f.CommandTree, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(home.Nodes(1), MouseButtons.Right, 1, 0, 0))
        Assert.Equal({"- essentials.home.*", "- essentials.home.others"}, Texts(group.Nodes))

        ' Once EditBox is visible, the insert goes into the text. Two characters before "  user:"
        ' is the end of the blank four-space line.
        f.EditBox.Show()
        f.EditBox.Text = "  admin:" & vbCrLf & "    permissions:" & vbCrLf & "    " & vbCrLf & "  user:"
        f.EditBox.SelectionStart = f.EditBox.Text.IndexOf("  user:") - 2
        ' Nodes(1).Nodes(0) is modifyworld's first command, chat. The new item takes the caret
        ' line's four-space indent, and the blank line is kept after it.
        Raise(f.CommandTree, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(f.CommandTree.Nodes(1).Nodes(0), MouseButtons.Right, 1, 0, 0))
        Assert.Equal({"  admin:", "    permissions:", "    - modifyworld.chat", "    ", "  user:"}, f.EditBox.Lines)
    End Sub

    <Fact>
    Sub About_ShowsTheVersion()
        Dim f = Start()
        ' The About box is modal, so OK is queued before the click. Shown holds its text once the
        ' box is answered.
        Answer("OK")
        f.Ts_AboutButton.PerformClick()
        Assert.Contains("Version : " + f.ProductVersion, Shown)
    End Sub

    <Fact>
    Sub Exit_ClosesTheProgram()
        Dim f = Start()
        ' The form must be disposed afterwards, so FormTest's Dispose then has nothing to close.
        f.Ts_ExitButton.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
