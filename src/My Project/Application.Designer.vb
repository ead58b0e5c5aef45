Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CalteMex.PolariSplash
        End Sub
    End Class
End Namespace
