''' <summary>
''' Simulates connecting two ports for a form: the button starts a timer, and each tick counts both
''' port values up to a fixed limit, then sets their interface numbers and shows both in labels as
''' "port.interface".
''' </summary>
Public Class VelveviaMainApplication

    'default port var 
    Protected Port1 As Integer
    Protected Port1_Interface As Integer
    Protected Port2 As Integer
    Protected Port2_Interface As Integer


    ''' <summary>
    ''' Port fields start at 0, so a port stops counting only after 501492 ticks; then it shows, for
    ''' example, "501492.1".
    ''' </summary>
    Private Sub VelveviaInitAndConnectTimmer_Tick(sender As Object, e As EventArgs) Handles VelveviaInitAndConnectTimmer.Tick
        'simulate Port verbindung
        'Redim in relase
        If (Port1 <> 501492) Then
            Port1 += 1
        Else
            Port1_Interface = 1
        End If

        If (Port2 <> 501492) Then
            Port2 += 1
        Else
            Port2_Interface = 2
        End If

        'anzeigen der verbunden Port verbindung
        AccesValue1.Text = String.Format("{0}.{1}", CStr(Port1), CStr(Port1_Interface))
        AccesValue2.Text = String.Format("{0}.{1}", CStr(Port2), CStr(Port2_Interface))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'Init Timer and disable  Button
        If (VelveviaInitAndConnectTimmer.Enabled = False) Then
            VelveviaInitAndConnectTimmer.Start()
            Button1.Enabled = False
        End If
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub
End Class
