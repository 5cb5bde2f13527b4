Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Beer_agent.frmMain
        End Sub
    End Class
End Namespace
