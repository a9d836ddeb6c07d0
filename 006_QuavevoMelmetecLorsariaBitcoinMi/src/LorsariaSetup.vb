''' <summary>
''' Setup dialog: OK passes the three text boxes' text to the linked LorsariaSetupInvoker and then
''' closes, while Cancel only closes. LinkTo ignores Nothing and keeps any earlier target.
''' </summary>
Public Class LorsariaSetup
    Protected Target As LorsariaSetupInvoker

    Public Sub LinkTo(InovkeTarget As LorsariaSetupInvoker)
        If InovkeTarget IsNot Nothing Then
            Target = InovkeTarget
        End If
    End Sub
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Target.Invoke(TextBox1.Text, TextBox2.Text, TextBox3.Text)
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
