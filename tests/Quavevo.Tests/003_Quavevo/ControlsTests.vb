Imports Quavevo.UI.Controlls

Public Class ControlsTests
    Private Shared Function Shown(c As Control) As Form
        Dim f As New Form With {.ClientSize = New Size(300, 200)}
        c.Dock = DockStyle.Fill
        f.Controls.Add(c)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub GraphControlZoomsScrollsAndFits()
        Dim gc As New GraphControl With {.Graph = Quavevo.Host.MainForm.TreeOfLifeGraph()}
        Using f = Shown(gc)
            Dim h = gc.Controls.OfType(Of HScrollBar).Single()
            Dim v = gc.Controls.OfType(Of VScrollBar).Single()
            ' The tree (about 400 x 750 world units) does not fit at zoom 1.
            Assert.True(v.Visible)
            ' Zoomed in from a width where the horizontal bar was hidden, it has a range to scroll through at once.
            f.ClientSize = New Size(640, 480)
            gc.Zoom = 1.5F
            Assert.True(h.Visible AndAlso h.Maximum - h.LargeChange + 1 > 0)
            gc.Zoom = 100
            Assert.Equal(gc.MaxZoom, gc.Zoom)
            gc.FitGraphToViewport()
            Assert.True(gc.Zoom < 1)
            Assert.False(h.Visible Or v.Visible)
            ' Painting at the fitted zoom works.
            Using bmp As New Bitmap(300, 200)
                gc.DrawToBitmap(bmp, New Rectangle(0, 0, 300, 200))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub GraphControlDragsANode()
        Dim g As New Graph
        Dim n = g.AddNode("1", "One", New Point(0, 0), Color.Red)
        g.AddNode("2", "Two", New Point(400, 400), Color.Blue)
        Dim gc As New GraphControl With {.Graph = g}
        Using f = Shown(gc)
            ' At zoom 1 with no pan, node 1's centre is at the world offset of the padded bounds.
            Dim centre As New Point(62, 62)
            Dim raise = Sub(name As String, x As Integer, y As Integer)
                            GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(gc, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                        End Sub
            raise("OnMouseDown", centre.X, centre.Y)
            raise("OnMouseMove", centre.X + 30, centre.Y + 10)
            raise("OnMouseUp", centre.X + 30, centre.Y + 10)
            Assert.Equal(New Point(30, 10), n.Position)
        End Using
    End Sub

    <Fact>
    Public Sub PyramidRendersAPng()
        Dim p As New IluminatiPhyramid With {.Size = New Size(120, 100)}
        Using f = Shown(p)
            Dim png = p.RenderToBytes()
            Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, png.Take(4).ToArray())
            Using img = Image.FromStream(New MemoryStream(png))
                Assert.True(img.Width > 0)
            End Using
        End Using
    End Sub
End Class
