Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.m2e_d.Form1
        End Sub
    End Class
End Namespace
