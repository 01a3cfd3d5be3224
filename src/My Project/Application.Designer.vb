Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Quasano.Form_base
        End Sub
    End Class
End Namespace
