Imports System.IO.Path, System.Math, System.Threading
Imports YASH


Namespace BeldeVia.AppCommon
Public Class CommonCoode

#Region "# NET NETWORK PING"
    Private Sub foo()
        Dim PingCMD As System.Diagnostics.Process = New System.Diagnostics.Process
        PingCMD.EnableRaisingEvents = True
        ' Set up for console
        PingCMD.StartInfo.UseShellExecute = False
        PingCMD.StartInfo.RedirectStandardOutput = True
        ' Specify program
        PingCMD.StartInfo.FileName = "ping"
        PingCMD.StartInfo.Arguments = "127.0.0.1"
        ' Add handler for data
        AddHandler PingCMD.OutputDataReceived, AddressOf GetData
        ' Start and wait
        PingCMD.Start()
        ' BeginOutputReadLine must follow Start and needs RedirectStandardOutput set to True.
        PingCMD.BeginOutputReadLine()
        ' Waits at most 100 ms; lines arriving after the handler is removed are not printed.
        PingCMD.WaitForExit(100)
        RemoveHandler PingCMD.OutputDataReceived, AddressOf GetData
    End Sub

    Private Sub GetData(ByVal sender As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs)
        ' Nothing signals the end of the output stream.
        If e.Data Is Nothing Then
            ' Note You get an error if you attempt to access a null object

        ElseIf e.Data.Length = 0 Then
            Exit Sub
        Else
            System.Diagnostics.Debug.Print(e.Data)
        End If
    End Sub
#End Region

End Class
End Namespace
