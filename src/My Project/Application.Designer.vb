Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.KS64Util.MDIMain
        End Sub
    End Class
End Namespace
