' Keeps a grid of colored points in an array and mirrors it into a bitmap. The array is built once
' in the constructor. zeichnen and Verwaschen change point colors inside a rectangle, and each
' then calls aktualisieren, which disposes the previous bitmap and paints a new one from the
' array.
Namespace QuavevoAppwork.ValrebexQuavevo
Public Class PointF
    Public X, Y As Integer
    Public color As Color
    Public Sub New(ByVal _x As Integer, ByVal _y As Integer, ByVal _color As Color)
        X = _x
        Y = _y
        color = _color
    End Sub
End Class

Public Class FensterF
    Public pixel() As PointF
    Public Width, Height As Integer
    Public Bounds As Rectangle
    Public zahler As Integer
    Public _bitmap As Bitmap
    Private ran As System.Random
    ''' <summary>
    ''' Ein Fenster aus Width × Height Punkten in der Farbe farbe; das Bild liegt gleich bereit.
    ''' </summary>
    Public Sub New(ByVal _w As Integer, ByVal _h As Integer, ByVal farbe As Color)
        Width = _w
        Height = _h
        Bounds = New Rectangle(0, 0, _w, _h)
        ran = New System.Random
        ' Points are stored row by row, with X = i Mod w and Y = i \ w; with w = 3, index 4
        ' becomes (1, 1).
        zahler = _w * _h
        ReDim pixel(zahler - 1)
        For i = 0 To zahler - 1
            pixel(i) = New PointF(i Mod _w, i \ _w, farbe)
        Next
        aktualisieren()
    End Sub
    Public Sub aktualisieren()
        If _bitmap IsNot Nothing Then _bitmap.Dispose()
        ' The bitmap is one pixel wider and taller than the grid, so its last row and column are
        ' never set by the loop.
        _bitmap = New Bitmap(Width + 1, Height + 1)
        For i = 0 To zahler - 1
            _bitmap.SetPixel(pixel(i).X, pixel(i).Y, pixel(i).color)
        Next
    End Sub
    Public Sub zeichnen(ByVal _x As Integer, ByVal _y As Integer, ByVal _w As Integer, ByVal _h As Integer, ByVal picfar As Color)
        Dim bild As New Rectangle(_x, _y, _w, _h)
        For i = 0 To zahler - 1
            Dim punkt As New Point(pixel(i).X, pixel(i).Y)
            ' Rectangle.Contains leaves out the right and bottom edges, so zeichnen(1, 1, 2, 2)
            ' colors only (1,1), (2,1), (1,2) and (2,2).
            If bild.Contains(punkt) Then pixel(i).color = picfar
        Next
        aktualisieren()
    End Sub
    Public Sub Verwaschen(ByVal _x As Integer, ByVal _y As Integer, ByVal _w As Integer, ByVal _h As Integer)
        Dim bild As New Rectangle(_x, _y, _w, _h)
        For i = 0 To zahler - 1
            Dim punkt As New Point(pixel(i).X, pixel(i).Y)
            Try
                ' Picks a packed ARGB value in [a, a + 80), which mostly shifts the low (blue)
                ' byte; black gives a blue of 0 to 79. Any exception here, such as overflow of the
                ' addition, turns the point blue.
                If bild.Contains(punkt) Then pixel(i).color = Color.FromArgb(ran.Next(pixel(i).color.ToArgb, pixel(i).color.ToArgb + 80))
            Catch ex As Exception
                pixel(i).color = Color.Blue
            End Try

        Next
        aktualisieren()
    End Sub
End Class
End Namespace
