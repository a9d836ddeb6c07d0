Public Class mail_settings

    Private Sub mail_settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = mail.Default.smtp_server
        TextBox2.Text = mail.Default.smtp_port
        CheckBox1.Checked = mail.Default.ssl
        TextBox3.Text = mail.Default.username
        TextBox4.Text = mail.Default.passwort
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        mail.Default.smtp_server = TextBox1.Text
        mail.Default.smtp_port = TextBox2.Text
        mail.Default.ssl = CheckBox1.Checked
        mail.Default.username = TextBox3.Text
        mail.Default.passwort = TextBox4.Text
        mail.Default.Save()
        Me.Close()
    End Sub
End Class
