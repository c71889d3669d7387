Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Steam_ID_Finder.Program
        End Sub
    End Class
End Namespace
