' On load, runs netstat -b as a child process, copies its whole standard output into the rich text
' box, then calls MakeDefine, which has no body; any exception goes to the application's file log.
Namespace GUI.Forms
Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SyncLock Me
                Me.Process1.StartInfo.UseShellExecute = False
                Me.Process1.StartInfo.RedirectStandardOutput = True
                Me.Process1.StartInfo.FileName = "netstat"
                Me.Process1.StartInfo.Arguments = "-b"
                Me.Process1.Start()
                ' Output is drained before WaitForExit so the child cannot stall on a full
                ' redirected pipe.
                Dim ausgabe As String = Me.Process1.StandardOutput.ReadToEnd()
                Me.Process1.WaitForExit()
                Me.Process1.Close()
                Me.RichTextBox1.AppendText(ausgabe)
            End SyncLock
            SyncLock Me
                MakeDefine()
            End SyncLock

        Catch ex As Exception
            My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub MakeDefine()
    End Sub

End Class
End Namespace
