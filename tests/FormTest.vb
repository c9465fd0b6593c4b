Imports System.Reflection

''' <summary>
''' Runs FormMain as the program creates it, shown, in a temporary working directory (FormMain_Load
''' writes com.yml there). Modal dialogs are answered from a timer on the test's own thread.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    ''' <summary>
    ''' One folder, emptied for each test and kept: Mono's file dialog opens in the folder it last
    ''' used (set to this one), and reports an error when that folder is gone.
    ''' </summary>
    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "MinecraftPermissionEditor.Tests")
    Protected Form As FormMain
    ''' <summary>The text of the last message box answered.</summary>
    Protected Shown As String
    Private ReadOnly Timers As New List(Of Timer)

    Sub New()
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Dir)
        Directory.SetCurrentDirectory(Dir)
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig")?.GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", Dir})
    End Sub

    Protected Function Start() As FormMain
        Form = New FormMain()
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    ''' <summary>Calls a protected On... method, so the control raises its event as input would.</summary>
    Protected Shared Sub Raise(target As Object, method As String, args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>A click on a toolbar button, which raises the toolbar's ItemClicked.</summary>
    Protected Shared Sub Click(item As ToolStripItem)
        Raise(item.Owner, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
    End Sub

    Protected Shared Sub Key(target As Control, keyData As Keys)
        Raise(target, "OnKeyDown", New KeyEventArgs(keyData))
    End Sub

    ''' <summary>
    ''' Answers the next modal dialogs in turn: each step is the text of the button to click, after
    ''' "|" a file name to type first.
    ''' </summary>
    Protected Sub Answer(ParamArray steps() As String)
        Dim todo As New Queue(Of String)(steps), done As New List(Of Form)
        Dim t As New Timer With {.Interval = 100}
        Timers.Add(t)
        AddHandler t.Tick,
            Sub()
                Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso Not done.Contains(f))
                If d Is Nothing Then Return
                done.Add(d)
                Dim parts = todo.Dequeue().Split("|"c)
                If todo.Count = 0 Then t.Stop()
                Dim all = AllControls(d)
                If parts.Length > 1 Then all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = parts(1)
                Dim text = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Shown = text.GetValue(d)
                all.OfType(Of Button).First(Function(b) b.Text = parts(0)).PerformClick()
            End Sub
        t.Start()
    End Sub

    Protected Shared Function Texts(nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Timers.ForEach(Sub(t) t.Dispose())
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
    End Sub
End Class
