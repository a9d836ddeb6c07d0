Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports Quavevo.BeldeVia

Public Class BeldeViaTests
    Private Shared Function Find(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ' Types the text into the terminal's input box and presses Enter (the form's own KeyDown handler).
    Private Shared Sub Enter(f As controll_frame, text As String)
        Dim box = Find(Of RichTextBox)(f, "RichTextBox1")
        box.Text = text
        GetType(controll_frame).GetMethod("RichTextBox1_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {box, New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    Private Shared Function Terminal(ParamArray lines As String()) As String()
        Using f As New controll_frame
            f.Show()
            For Each l In lines
                Enter(f, l)
            Next
            Return Find(Of ListBox)(f, "ListBox1").Items.Cast(Of String).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub TerminalCommandsPrintTheirOutput()
        Dim out = Terminal("kjp : aktive", "kjp : coode = 6984" & vbLf & "kjp : current * coode", "kjp : land * this")
        Assert.Equal("*Velvevia KJP-Vertex Simulation Aktiviert!", out(0))
        Assert.Equal({"* The New Coode is 6984", "* The Current KJP Coode is : 6984"}, out.Skip(1).Take(2))
        Assert.Contains("*[0000x5] LAND = AVIABLE", out)
        Assert.DoesNotContain(out, Function(s) s.Contains("ERROR"))
    End Sub

    <Fact>
    Public Sub UnknownCommandReadsTheSyntaxFileAndPrintsNothing()
        Assert.Empty(Terminal("kjp : nonsense"))
    End Sub

    <Fact>
    Public Sub DeclaredLinesAreListedByConfig()
        Dim out = Terminal("kjp : config", "kjp : declare", "alpha = 1", "kjp : config")
        Assert.Equal("* No Userdefinatet Configurations Definatet", out(2))
        Assert.Equal({"CONFIG TEXT ADDET", "->alpha = 1"}, out.Skip(5).Take(2))
        Assert.Equal("->alpha = 1", out(9))
    End Sub

    ' Opens the settings from sendmessage's Settings button inside an MDI window, as the program does.
    Private Shared Sub SaveSettings(server As String, port As String, ssl As Boolean, user As String, pass As String)
        Using main As New Form With {.IsMdiContainer = True}, f As New sendmessage With {.MdiParent = main}
            main.Show() : f.Show()
            Find(Of Button)(f, "Button2").PerformClick()
            Dim s = main.MdiChildren.OfType(Of mail_settings).Single()
            Find(Of TextBox)(s, "TextBox1").Text = server
            Find(Of TextBox)(s, "TextBox2").Text = port
            Find(Of CheckBox)(s, "CheckBox1").Checked = ssl
            Find(Of TextBox)(s, "TextBox3").Text = user
            Find(Of TextBox)(s, "TextBox4").Text = pass
            Find(Of Button)(s, "Button1").PerformClick()
            Assert.True(s.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub MailSettingsAreKept()
        SaveSettings("mail.test.example", "587", True, "lena", "geheim")
        Dim kept As Object = GetType(sendmessage).Assembly.GetType("Quavevo.BeldeVia.mail").GetProperty("Default").GetValue(Nothing)
        kept.smtp_server = "changed"
        kept.Reload()
        Assert.Equal({"mail.test.example", "587", "True", "lena", "geheim"}, {kept.smtp_server, kept.smtp_port, CStr(kept.ssl), kept.username, kept.passwort})
    End Sub

    <Fact>
    Public Sub SendDeliversTheMailToTheSmtpServer()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "Quavevo.sln"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c, "\"c))
        End While
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start() : Dim port = CType(free.LocalEndpoint, IPEndPoint).Port : free.Stop()
        Dim store = Path.Combine(Path.GetTempPath(), "beldevia-mail-" & port)
        Using sink = Process.Start("python3", String.Join(" ", Path.Combine(root, "stubs/smtp/smtp_sink.py"), port, store, Process.GetCurrentProcess().Id))
            Try
                For i = 1 To 100
                    Try
                        Using c As New TcpClient("127.0.0.1", port)
                        End Using
                        Exit For
                    Catch ex As SocketException
                        Threading.Thread.Sleep(100)
                    End Try
                Next
                SaveSettings("127.0.0.1", CStr(port), False, "", "")
                Using f As New sendmessage
                    f.Show()
                    Find(Of TextBox)(f, "TextBox1").Text = "Lagebericht"
                    Find(Of TextBox)(f, "TextBox2").Text = "lena@mail.test.example"
                    Find(Of TextBox)(f, "TextBox3").Text = "kopie@mail.test.example"
                    Find(Of RichTextBox)(f, "RichTextBox1").Text = "Alles ruhig."
                    Find(Of ListBox)(f, "ListBox1").SelectedIndex = 0
                    Find(Of Button)(f, "Button1").PerformClick()
                End Using
                Dim eml = File.ReadAllText(Directory.GetFiles(store).Single())
                For Each part In {"X-Envelope-To: <lena@mail.test.example>, <kopie@mail.test.example>", "Subject: Lagebericht", "To: lena@mail.test.example", "Cc: kopie@mail.test.example", "X-Priority: 1", "Alles ruhig."}
                    Assert.Contains(part, eml)
                Next
            Finally
                sink.Kill()
                Directory.Delete(store, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Dialog2StartRunsTheProgressBarToItsEnd()
        Using f As New Dialog2
            f.Show()
            Find(Of Button)(f, "Button1").PerformClick()
            Dim bar = Find(Of ProgressBar)(f, "ProgressBar1")
            Dim sw = Stopwatch.StartNew()
            While bar.Value < bar.Maximum AndAlso sw.Elapsed.TotalSeconds < 60
                Application.DoEvents()
            End While
            Assert.Equal(5000, bar.Value)
        End Using
    End Sub
End Class
