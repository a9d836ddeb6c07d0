''' <summary>
''' Runs a background loop that reports counts from 0 to 5000 and mirrors each report onto
''' ProgressBar1. Button1 starts the loop, and a failure to start it is logged.
''' </summary>
Public Class Dialog2

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' RunWorkerAsync throws if the worker is already busy, so a second click while the
            ' loop runs goes to the catch and is logged instead of restarting the loop.
            backgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            SyncLock My.Application.Log.DefaultFileLogWriter
                My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "NERVOSA-CRITERIAL")
            End SyncLock
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' ProgressChanged is raised on the thread that started the worker, so the bar can be set
        ' here directly.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        For i As Integer = 0 To 5000
            backgroundWorker1.ReportProgress(i)
        Next
    End Sub
End Class
