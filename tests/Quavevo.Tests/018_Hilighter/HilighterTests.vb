Imports System.Reflection
Imports Quavevo.BeldeVia.HilighterAnorexiaVX

Public Class HilighterTests
    Private Shared Function LogWriter() As Object
        Dim app = GetType(Hilighter).Assembly.GetType("Quavevo.BeldeVia.HilighterAnorexiaVX.My.MyProject").GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return app.Log.DefaultFileLogWriter
    End Function

    Private Shared Function Open() As Hilighter
        Dim f As New Hilighter
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Press(c As Control, key As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyPressEventArgs(key)})
        Application.DoEvents()
    End Sub

    ' Typed text is highlighted: keywords take their colour, other text stays black.
    <Fact>
    Public Sub HighlightsKeywordsWhileTyping()
        Using f = Open()
            Dim rtb = f.Controls.OfType(Of RichTextBox)().Single()
            rtb.Text = "x anorexia == target"
            Application.DoEvents()
            Dim colourAt = Function(i As Integer)
                               rtb.Select(i, 1)
                               Return rtb.SelectionColor.ToArgb()
                           End Function
            Assert.Equal(Color.Black.ToArgb(), colourAt(0))
            Assert.Equal(Color.Red.ToArgb(), colourAt(2))
            Assert.Equal(Color.Green.ToArgb(), colourAt(11))
            Assert.Equal(Color.Violet.ToArgb(), colourAt(14))
            ' Typing in the middle keeps the caret there.
            rtb.Select(1, 0)
            rtb.SelectedText = "y"
            Assert.Equal(2, rtb.SelectionStart)
        End Using
    End Sub

    ' "#" opens the template list; Enter on an item appends its template and removes the "#".
    <Fact>
    Public Sub HashOpensTemplateListAndEnterInsertsTemplate()
        Using f = Open()
            Dim rtb = f.Controls.OfType(Of RichTextBox)().Single()
            Dim list = f.Controls.OfType(Of ListBox)().Single()
            rtb.Text = "lo "
            Assert.False(list.Visible)
            Press(rtb, "#"c)
            rtb.AppendText("#")
            Assert.True(list.Visible)
            Assert.Equal("Trigger Erstellen", list.SelectedItem)
            list.SelectedIndex = 5
            Press(list, ChrW(13))
            Assert.False(list.Visible)
            Assert.Equal("lo lo userdata; date.data[null; interakt=null; A++ handels.handller.t_room;", rtb.Text)
        End Using
    End Sub

    ' Loading the form writes its marker line to the program's file log while the program runs.
    <Fact>
    Public Sub LoadWritesLogMarker()
        Using main As New Quavevo.Host.MainForm, log As New FileStream(LogWriter().FullLogFileName, FileMode.OpenOrCreate, FileAccess.Read, FileShare.ReadWrite)
            log.Position = log.Length
            Using f = Open()
                Assert.Contains("Treadh Of Finally", New StreamReader(log).ReadToEnd())
            End Using
        End Using
    End Sub
End Class
