Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SMSStandalone.OLMain
        End Sub
    End Class
End Namespace
