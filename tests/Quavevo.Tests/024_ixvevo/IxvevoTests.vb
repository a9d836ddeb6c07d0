Imports Quavevo.BeldeVia.ixvevo
Imports Quavevo.BeldeVia.ixvevo.AnorexiaFilleSeracher.FilleSerachToolset
Imports Quavevo.BeldeVia.ixvevo.Higscore

Public Class IxvevoTests
    ' A first run starts empty, keeps the top 10 sorted and finds them again after closing.
    <Fact>
    Public Sub EntryScoreKeepsTopTenAcrossRuns()
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Dim old = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        Try
            Using f As New EntryScore
                f.Show()
                CType(f.Controls.Find("TabControl1", True)(0), TabControl).SelectedIndex = 1
                ' A score that is not a number adds nothing.
                f.Controls.Find("TextBox2", True)(0).Text = "viel"
                CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                For i = 1 To 11
                    f.Controls.Find("TextBox1", True)(0).Text = "p" & i
                    f.Controls.Find("TextBox2", True)(0).Text = (i * 7 Mod 12).ToString()
                    CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                Next
                f.Close()
            End Using
            Assert.True(File.Exists("test.dat"))
            Using f As New EntryScore
                f.Show()
                Dim lv = CType(f.Controls.Find("ListView1", True)(0), ListView)
                Dim scores = lv.Items.Cast(Of ListViewItem)().Select(Function(it) CInt(it.SubItems(1).Text)).ToList()
                Assert.Equal({11, 10, 9, 8, 7, 6, 5, 4, 3, 2}, scores)
                f.Close()
            End Using
        Finally
            Environment.CurrentDirectory = old
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub HighscoreLoadOfMissingFileThrows()
        Assert.Throws(Of Exception)(Sub() Call New ClassHighscore(10).Load(Path.Combine(Path.GetTempPath(), "no-such-highscore.dat")))
    End Sub

    ' Dirlist finds files by extension in the folder and its subfolders.
    <Fact>
    Public Sub DirlistFindsFilesByExtension()
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        Try
            File.WriteAllText(Path.Combine(dir, "a.txt"), "x")
            File.WriteAllText(Path.Combine(dir, "sub", "b.txt"), "xy")
            File.WriteAllText(Path.Combine(dir, "c.log"), "z")
            Dim items = New Dirlist().GetFiles(dir, "txt")
            Assert.Equal({"a.txt", "b.txt"}, items.Select(Function(it) it.Text).OrderBy(Function(n) n))
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    ' After Frontet the timer draws a frame: the newest point is red in the rightmost column.
    <Fact>
    Public Sub Form2DrawsFrameAfterFrontet()
        Using f As New Global.Quavevo.BeldeVia.ixvevo.GUI.Forms.Form2
            f.Show()
            f.DrawNext(50)
            Dim pb = CType(f.Controls.Find("PictureBox1", True)(0), PictureBox)
            Dim img = CType(pb.Image, Bitmap)
            Assert.Equal(Color.Red.ToArgb(), img.GetPixel(pb.Width - 1, 50).ToArgb())
            f.Close()
        End Using
    End Sub

    ' The editor, opened as an MDI child, colours a Velvevia keyword in its KeyColor.
    <Fact>
    Public Sub SoldabexRensatroColoursKeyword()
        Using main As New Form With {.IsMdiContainer = True}, f As New SoldabexRensatro With {.MdiParent = main}
            main.Show()
            f.Show()
            Dim box = CType(f.Controls.Find("YashBox1", True)(0), YASH.YASHBox)
            box.Text = "velvevia 1"
            Application.DoEvents()
            Dim rtb = box.Controls.OfType(Of RichTextBox)().Single()
            rtb.Select(0, 1)
            Assert.Equal(Color.Red.ToArgb(), rtb.SelectionColor.ToArgb())
        End Using
    End Sub

    ' Form1, opened as an MDI child, lists this machine's connections (netstat -b: stubs/netstat), one made here too.
    <Fact>
    Public Sub Form1ListsOwnConnection()
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        Using client As New Net.Sockets.TcpClient("127.0.0.1", port), accepted = listener.AcceptTcpClient(),
              main As New Form With {.IsMdiContainer = True}, f As New Global.Quavevo.BeldeVia.ixvevo.GUI.Forms.Form1 With {.MdiParent = main}
            main.Show()
            f.Show()
            Assert.Contains("127.0.0.1:" & port & " ", f.Controls.Find("RichTextBox1", True)(0).Text)
        End Using
        listener.Stop()
    End Sub

    ' Lo1 opens as a dialog and lists its 19 subsystems with N/A values.
    <Fact>
    Public Sub Lo1ListsSubsystems()
        Dim rows As String() = Nothing
        Using f As New lo1
            AddHandler f.Shown, Sub()
                                    rows = CType(f.Controls.Find("ListView1", True)(0), ListView).Items.Cast(Of ListViewItem)().Select(Function(it) it.Text & "|" & it.SubItems(1).Text).ToArray()
                                    f.Close()
                                End Sub
            f.ShowDialog()
        End Using
        Assert.Equal(19, rows.Length)
        Assert.Equal("Vertex Shrader|N/A", rows(0))
    End Sub
End Class
