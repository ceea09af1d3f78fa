Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Rock2edit.Form1
        End Sub
    End Class
End Namespace
