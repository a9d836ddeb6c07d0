Imports Quavevo.Office.ObvoVia

Public Class ObvoViaTests
    ' 021-1: the jhWebAdmin panel (WMI objects on pc01.example, LuisaBrix, data set) constructs and shows.
    <Fact>
    Public Sub JhWebAdminOpens()
        Using f As New Form, panel As New jhWebAdmin
            f.Controls.Add(panel)
            f.Show()
            Application.DoEvents()
            Assert.True(panel.Visible)
            Assert.IsType(Of LuisaMatrixLoRender)(panel.Controls.Cast(Of Control)().Single())
        End Using
    End Sub

    ' 021-2: LuisaMatrixLoRender paints (its background) inside a parent.
    <Fact>
    Public Sub LuisaMatrixLoRenderPaints()
        Using f As New Form, render As New LuisaMatrixLoRender With {.Size = New Size(40, 30), .BackColor = Color.Navy}, bmp As New Bitmap(40, 30)
            f.Controls.Add(render)
            f.Show()
            render.DrawToBitmap(bmp, New Rectangle(0, 0, 40, 30))
            Assert.Equal(Color.Navy.ToArgb(), bmp.GetPixel(20, 15).ToArgb())
        End Using
    End Sub
End Class
