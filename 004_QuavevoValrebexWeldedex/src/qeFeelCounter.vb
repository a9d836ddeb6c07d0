Imports Quavevo.Valrebex
Public Class qeFeelCounter
    Property CurrentCedomSelection As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Zero means no answer yet, so only the prompt appears and the form stays open.
        If CurrentCedomSelection = 0 Then
            MessageBox.Show("Bitte Antwort eingeben und dann auch Fertig klicken!", "CEDOM-Test", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else

        End If
    End Sub
End Class
