Namespace My
    ' Starts the program with its main window.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.Quavevo.Host.MainForm
        End Sub

        ' A screen that fails shows its error; the program goes on.
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show(e.Exception.Message, "Quavevo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
