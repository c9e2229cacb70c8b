Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FS_TRU.frmFSAddon
        End Sub
    End Class
End Namespace
