Namespace My
    ' The main window is the default instance, since the modules reach it as MainForm.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BF480.MainForm
        End Sub
    End Class
End Namespace
