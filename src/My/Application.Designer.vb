Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Minecraft_Permission_Editor.FormMain
        End Sub
    End Class
End Namespace
