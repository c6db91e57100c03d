Namespace My
    ' The compiler supplies Sub Main and the rest of My.Application for MyType WindowsForms.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Rockman2_SpriteViewer.Form1
        End Sub
    End Class
End Namespace
