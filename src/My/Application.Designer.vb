Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WTIC.Main
        End Sub
    End Class
End Namespace
