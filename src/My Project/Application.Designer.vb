Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AE_ModManager.managerform
        End Sub
    End Class
End Namespace
