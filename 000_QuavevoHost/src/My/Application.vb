Namespace My
    ' Starts the program with its main window.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.Quavevo.Host.MainForm
        End Sub
    End Class
End Namespace
