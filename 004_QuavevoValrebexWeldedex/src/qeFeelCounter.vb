' Mood rating dialog: five buttons store a 1 to 5 choice in CurrentCedomSelection, OK refuses to
' close until a choice exists, and Cancel closes with a Cancel result.
Imports Quavevo.Valrebex
Public Class qeFeelCounter
    Property CurrentCedomSelection As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Zero means no mood button has been clicked yet, so the dialog stays open.
        If CurrentCedomSelection = 0 Then
            MessageBox.Show("Bitte Antwort eingeben und dann auch Fertig klicken!", "CEDOM-Test", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The mood buttons, from "Extrem Schlecht" (1) to "Sehr gut" (5), set the answer.
    ''' </summary>
    Private Sub Mood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click
        ' Position in the array plus one gives the rating, e.g. Button3 is index 2, so 3; a later
        ' click overwrites an earlier choice.
        CurrentCedomSelection = Array.IndexOf({Button1, Button2, Button3, Button4, Button5}, sender) + 1
    End Sub
End Class
