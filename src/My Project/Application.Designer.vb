Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FSUIPCExampleCode_VB.frmMain
        End Sub
    End Class
End Namespace
