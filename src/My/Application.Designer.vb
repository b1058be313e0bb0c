Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AW_Multi.FrmMain
        End Sub
    End Class
End Namespace
