Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RSS_Info.Principal
        End Sub
    End Class
End Namespace
