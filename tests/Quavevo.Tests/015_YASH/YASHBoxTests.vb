Imports YASH

Public Class YASHBoxTests
    ' The editor colours keywords, strings, numbers and comments as the text is set.
    <Fact>
    Public Sub ColoursKeywordStringNumberAndComment()
        Using f As New Form, box As New YASHBox
            f.Controls.Add(box)
            f.Show()
            box.KeyWords = {"dim"}
            box.KeyColor = Color.Blue
            box.StringColor = Color.DarkRed
            box.IntegerColor = Color.Aqua
            box.CommentColor = Color.Green
            box.Text = "dim a = 5 ""abc"" 'note"
            Application.DoEvents()
            Dim rtb = box.Controls.OfType(Of RichTextBox)().Single()
            Dim colourAt = Function(i As Integer)
                               rtb.Select(i, 1)
                               Return rtb.SelectionColor.ToArgb()
                           End Function
            Assert.Equal(Color.Blue.ToArgb(), colourAt(0))
            Assert.Equal(Color.Black.ToArgb(), colourAt(4))
            Assert.Equal(Color.Aqua.ToArgb(), colourAt(8))
            Assert.Equal(Color.DarkRed.ToArgb(), colourAt(11))
            Assert.Equal(Color.Green.ToArgb(), colourAt(18))
            ' A comment line at the very start and a second comment further down are both coloured.
            box.Text = "'one" & vbLf & "b 'two"
            Application.DoEvents()
            Assert.Equal(Color.Green.ToArgb(), colourAt(0))
            Assert.Equal(Color.Green.ToArgb(), colourAt(8))
        End Using
    End Sub
    ' A comment mark typed at the end of a line keeps the caret after it.
    <Fact>
    Public Sub CaretStaysAfterACommentMarkTypedAtTheEnd()
        Using f As New Form, box As New YASHBox
            f.Controls.Add(box)
            f.Show()
            box.CommentColor = Color.Green
            Dim rtb = box.Controls.OfType(Of RichTextBox)().Single()
            rtb.Text = "dim a"
            rtb.Select(rtb.TextLength, 0)
            rtb.SelectedText = " '"
            Application.DoEvents()
            Assert.Equal(rtb.TextLength, rtb.SelectionStart)
        End Using
    End Sub
End Class
