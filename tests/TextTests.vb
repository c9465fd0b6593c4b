''' <summary>The groups file as text: open, save, the tree / text view and the text view's keys.</summary>
Public Class TextTests
    Inherits FormTest

    ''' <summary>
    ''' This holds two groups and one user, with list items at their key's indent. Tests compare the
    ''' form's output against this layout line by line, ignoring only line endings and outer
    ''' whitespace.
    ''' </summary>
    Private Const Groups As String =
"groups:
  default:
    default: true
    permissions:
    - modifyworld.*
    inheritance: []
  admin:
    permissions:
    - essentials.*
    - worldedit.*
    inheritance:
    - default
    info:
      prefix: '&c[Admin]'
users:
  steve:
    group:
    - admin
    permissions:
    - essentials.fly"

    ''' <summary>
    ''' Removing CR makes CRLF and LF text compare equal. Trimming stops a trailing newline from
    ''' adding an empty element before the split on LF.
    ''' </summary>
    Private Shared Function Lines(text As String) As String()
        Return text.Replace(vbCr, "").Trim().Split(CChar(vbLf))
    End Function

    <Fact>
    Sub Open_PutsEachKeyUnderItsNode()
        File.WriteAllText("groups.yml", Groups)
        Dim f = Start()
        ' The step types the full path into the dialog's editable combo box, then clicks Open. It
        ' is queued before the click because the dialog blocks.
        Answer("Open|" + Path.Combine(Dir, "groups.yml"))
        Click(f.OpenButton)
        Dim admin = f.EditTree.Nodes(0).Nodes(1), steve = f.EditTree.Nodes(1).Nodes(0)
        Assert.Equal({"groups:", "users:"}, Texts(f.EditTree.Nodes))
        Assert.Equal({"permissions:", "inheritance:", "info:"}, Texts(admin.Nodes))
        Assert.Equal({"- essentials.*", "- worldedit.*"}, Texts(admin.Nodes(0).Nodes))
        Assert.Equal({"prefix: '&c[Admin]'"}, Texts(admin.Nodes(2).Nodes))
        ' Steve's permissions key is taken as his last child, since group comes before it.
        Assert.Equal({"- essentials.fly"}, Texts(steve.Nodes.Cast(Of TreeNode).Last().Nodes))
    End Sub

    <Fact>
    Sub TextView_WritesTheTreeAsTheSameText_AndParsesItBack()
        Dim f = Start()
        ' TextToNode is called directly, so the tree is built without a file dialog.
        f.TextToNode(Groups)
        f.EditTree.Nodes.Add("more:")
        ' One button toggles both ways. Here it goes from tree to text, and below from text back
        ' to tree, where the tree is rebuilt from the edited text.
        Click(f.NodeTurnTextButton)
        Assert.True(f.EditBox.Visible)
        ' The written text must equal the constant plus the added root, so writing keeps key order
        ' and two-space indents.
        Assert.Equal(Lines(Groups & vbLf & "more:"), Lines(f.EditBox.Text))
        f.EditBox.Text = "groups:" & vbLf & "  admin:"
        Click(f.NodeTurnTextButton)
        Assert.False(f.EditBox.Visible)
        Assert.Equal({"admin:"}, Texts(f.EditTree.Nodes(0).Nodes))
    End Sub

    <Fact>
    Sub AParseError_KeepsTheTextView_WithTheLineSelected_AlsoFromOpen()
        ' In this text, " d:" is the line the parse error is expected at, and the form selects it
        ' in EditBox.
        Dim odd = "a:" & vbLf & "  b:" & vbLf & "   c:" & vbLf & " d:"
        Dim f = Start()
        Click(f.NodeTurnTextButton)
        f.EditBox.Text = odd
        ' OK closes the error message, and the view must stay on the text rather than switch back.
        Answer("OK")
        Click(f.NodeTurnTextButton)
        Assert.True(f.EditBox.Visible)
        Assert.Equal(" d:", f.EditBox.SelectedText)

        f.EditBox.Hide()
        f.EditBox.Clear()
        File.WriteAllText("odd.yml", odd)
        ' Two steps answer the two modal dialogs in turn: the open dialog first, then the error
        ' message.
        Answer("Open|" + Path.Combine(Dir, "odd.yml"), "OK")
        Click(f.OpenButton)
        ' A parse error while opening must not close the form. It leaves the text view showing,
        ' with the bad line selected.
        Assert.False(f.IsDisposed)
        Assert.True(f.EditBox.Visible)
        Assert.Equal(" d:", f.EditBox.SelectedText)
    End Sub

    <Fact>
    Sub Save_WritesTheWholeTreeAsYaml_WhenScrolled_AndWithTheTextViewsEdits()
        Dim f = Start()
        f.TextToNode(Groups)
        f.EditTree.ExpandAll()
        ' Scrolling so the first root is off screen checks that the save covers nodes that are not
        ' visible.
        f.EditTree.TopNode = f.EditTree.Nodes(1)
        Answer("Save|" + Path.Combine(Dir, "saved.yml"))
        Click(f.SaveButton)
        Assert.Equal(Lines(Groups), Lines(File.ReadAllText("saved.yml")))

        Click(f.NodeTurnTextButton)
        f.EditBox.Text = "groups:" & vbLf & "  admin:"
        Answer("Save|" + Path.Combine(Dir, "edited.yml"))
        ' Ctrl+S in the text view saves the text as edited, with no switch back to the tree first.
        Key(f.EditBox, Keys.S Or Keys.Control)
        Assert.Equal({"groups:", "  admin:"}, Lines(File.ReadAllText("edited.yml")))
    End Sub

    <Fact>
    Sub TextViewKeys_EnterKeepsTheIndent_NotOnTheKeyUpOfAnotherWindowsEnter_CtrlASelectsAll()
        Dim f = Start()
        Click(f.NodeTurnTextButton)
        Dim text = "groups:" & vbCrLf & "  admin:" & vbCrLf
        f.EditBox.Text = text
        ' The key-up alone of an Enter that closed a message box: on the first line, then with a
        ' line selected.
        f.EditBox.Select(0, 0)
        Raise(f.EditBox, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        f.EditBox.Select(9, 8)
        ' Select(9, 8) covers "  admin:", because "groups:" plus CRLF is 9 characters.
        Raise(f.EditBox, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal(text, f.EditBox.Text)
        f.EditBox.SelectionStart = f.EditBox.TextLength
        Key(f.EditBox, Keys.Enter)
        ' A full Enter, down and up at the end, is expected to give the new third line admin's
        ' two-space indent.
        Raise(f.EditBox, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("  ", f.EditBox.Lines(2))
        ' Ctrl+A must select the whole text, checked by comparing SelectedText with Text.
        Key(f.EditBox, Keys.A Or Keys.Control)
        Assert.Equal(f.EditBox.Text, f.EditBox.SelectedText)
    End Sub

    <Fact>
    Sub Palette_ShownByShift7OrCtrlQ_AClickTypesTheColourLetter()
        Dim f = Start()
        f.Activate()
        Click(f.NodeTurnTextButton)
        f.EditBox.Text = "prefix: "
        f.EditBox.SelectionStart = f.EditBox.TextLength
        ' Ctrl+Q shows the colour palette. Clicking the c colour hides it, and "&c" is then typed
        ' at the caret.
        Key(f.EditBox, Keys.Q Or Keys.Control)
        Assert.True(f.FontToolStrip.Visible)
        Click(f.FColorButton_c)
        Assert.False(f.FontToolStrip.Visible)
        ' The typed letters are not there at once after the click, so events are pumped for up to
        ' five seconds until they appear.
        Dim until = Now.AddSeconds(5)
        While f.EditBox.Text <> "prefix: &c" And Now < until
            Application.DoEvents()
        End While
        Assert.Equal("prefix: &c", f.EditBox.Text)

        f.EditBox.Hide()
        f.EditTree.SelectedNode = f.EditTree.Nodes.Add("prefix:")
        f.EditTree.Focus()
        ' Space opens the rename box on the selected node, and Shift+7 typed in that box also
        ' shows the palette.
        Key(f.EditTree, Keys.Space)
        Key(f.EditTextBox, Keys.D7 Or Keys.Shift)
        Assert.True(f.FontToolStrip.Visible)
    End Sub
End Class
