' Draws an animated control: a background, a triangle in PyramidColor, a white ellipse with a
' ForeColor dot, and yellow rays that rotate around the dot. Each animationTimer tick adds 5
' degrees to angleOffset and invalidates the control, and the next OnPaint draws the rays at the
' new angle. OnPaint itself starts the timer, so the animation begins with the first paint. COM
' clients set the color through jhPyramidColor, and RenderToBytes reuses OnPaint on a bitmap to
' return a PNG.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace UI.Controlls
''' <summary>
''' AutoDual with ComVisible exposes the public members to COM clients, except those marked
''' ComVisible(False), which COM locates by this Guid or ProgId.
''' </summary>
<ComVisible(True)>
<ClassInterface(ClassInterfaceType.AutoDual)>
<Guid("9C3B5846-2C2F-4D22-B1AF-5F73BB25D4A8")>
<ProgId("jh.matrix.iPhyramid")>
<ToolboxBitmap(GetType(IluminatiPhyramid), "Quavevo.VelveviaTB.bmp")>
Public Class IluminatiPhyramid : Inherits Control

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Me.DoubleBuffered = True
        ' Drawing uses fixed pixel offsets: at 300 by 300 the apex is at (150, 30), and below 80
        ' pixels of height the base lies above the apex.
        Me.Size = New Size(300, 300)

        ' Force reset of paint mode enabled at all Startups...
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or
            ControlStyles.OptimizedDoubleBuffer Or
            ControlStyles.ResizeRedraw Or
            ControlStyles.UserPaint,
            True)
        Me.UpdateStyles()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Ray rotation in degrees, which the tick handler keeps between 0 and 355.
    ''' </summary>
    Private angleOffset As Integer = 0

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)

        animationTimer.Start()

        Dim g = e.Graphics

        g.SmoothingMode = SmoothingMode.AntiAlias

        ' === Hintergrund zeichnen ===
        If Me.BackgroundImage IsNot Nothing Then
            Select Case Me.BackgroundImageLayout
                Case ImageLayout.None
                    g.DrawImage(Me.BackgroundImage, 0, 0)
                Case ImageLayout.Tile
                    Using br As New TextureBrush(Me.BackgroundImage, WrapMode.Tile)
                        g.FillRectangle(br, Me.ClientRectangle)
                    End Using
                Case ImageLayout.Center
                    ' Halving the size difference centers the image; a 400-wide image in a
                    ' 300-wide client gets x = -50 and is cropped evenly on both sides.
                    Dim x = (Me.ClientSize.Width - Me.BackgroundImage.Width) \ 2
                    Dim y = (Me.ClientSize.Height - Me.BackgroundImage.Height) \ 2
                    g.DrawImage(Me.BackgroundImage, x, y)
                Case ImageLayout.Stretch
                    g.DrawImage(Me.BackgroundImage, Me.ClientRectangle)
                Case ImageLayout.Zoom
                    Dim ratioImg = CDbl(Me.BackgroundImage.Width) / Me.BackgroundImage.Height
                    Dim ratioCtl = CDbl(Me.ClientSize.Width) / Me.ClientSize.Height
                    Dim newWidth As Integer, newHeight As Integer, offsetX As Integer, offsetY As Integer
                    Dim destRect As Rectangle

                    ' An image wider in aspect than the client fills the width and is letterboxed
                    ' vertically: 400x200 (ratio 2) in 300x300 (ratio 1) gives 300x150 at offsetY
                    ' 75.
                    If ratioImg > ratioCtl Then
                        newWidth = Me.ClientSize.Width
                        newHeight = CInt(newWidth / ratioImg)
                        offsetY = (Me.ClientSize.Height - newHeight) \ 2
                        destRect = New Rectangle(0, offsetY, newWidth, newHeight)
                    Else
                        newHeight = Me.ClientSize.Height
                        newWidth = CInt(newHeight * ratioImg)
                        offsetX = (Me.ClientSize.Width - newWidth) \ 2
                        destRect = New Rectangle(offsetX, 0, newWidth, newHeight)
                    End If

                    g.DrawImage(Me.BackgroundImage, destRect)
            End Select
        Else
            g.Clear(Me.BackColor)
        End If

        ' === 1. Pyramide zeichnen ===
        Using br As New SolidBrush(Me.PyramidColor)
            ' Vertices use the full Width and Height, not ClientSize; at 300x300 they are
            ' (150,30), (50,250) and (250,250).
            Dim pyramid = {
            New Point(Me.Width \ 2, 30),
            New Point(50, Me.Height - 50),
            New Point(Me.Width - 50, Me.Height - 50)
        }
            g.FillPolygon(br, pyramid)
        End Using

        ' === 2. Zentrale weiße Ellipse ===
        Dim center = New Point(Me.Width \ 2, 100)
        ' The eye center stays at y = 100 at any height, so it shifts against the triangle when
        ' the control is resized.
        Dim ellipseWidth As Integer = 60
        Dim ellipseHeight As Integer = 30
        ' For center (150, 100) the ellipse spans (120, 85) to (180, 115).
        Dim ellipse = New Rectangle(center.X - ellipseWidth \ 2, center.Y - ellipseHeight \ 2, ellipseWidth, ellipseHeight)

        ' Ellipse zeichnen
        g.FillEllipse(Brushes.White, ellipse)
        g.DrawEllipse(Pens.Black, ellipse)

        ' === 3. Punkt in der Mitte + Linien ===

        Using blackBrush As New SolidBrush(Me.ForeColor)
            ' Punkt in der Mitte
            Dim dotSize = 10
            Dim dot = New Rectangle(center.X - dotSize \ 2, center.Y - dotSize \ 2, dotSize, dotSize)
            g.FillEllipse(blackBrush, dot)
        End Using

        ' The loop runs 13 times for angles 0 to 360 in steps of 30, so the 0 and 360 rays
        ' coincide; each ray runs from radii 20 by 10 out to radii 40 by 20.
        Using linePen As New Pen(Color.Yellow, 2)
            ' 4. Strahlen um die Mitte
            For angle = 0 To 360 Step 30
                ' Berechne die Endpunkte für die Linien
                Dim angleRad = (angle + Me.angleOffset) * Math.PI / 180
                ' For center (150, 100) and offset 0, angle 0 draws (170, 100) to (190, 100); at
                ' angle 90 the cosine rounds to 0, giving (150, 110) to (150, 120).
                Dim x1 = center.X + CInt(Math.Cos(angleRad) * (20))
                Dim y1 = center.Y + CInt(Math.Sin(angleRad) * (10))
                Dim x2 = center.X + CInt(Math.Cos(angleRad) * (40))
                Dim y2 = center.Y + CInt(Math.Sin(angleRad) * (20))
                ' Linie zeichnen
                g.DrawLine(linePen, x1, y1, x2, y2)
            Next
        End Using

    End Sub
    ''' <summary>
    ''' Rays are 30 degrees apart, so the pattern repeats every 6 ticks of 5 degrees.
    ''' </summary>
    Private Sub animationTimer_Tick(sender As Object, e As EventArgs) Handles animationTimer.Tick
        ' Rotieren für den Animationseffekt
        angleOffset = (angleOffset + 5) Mod 360
        Invalidate() ' Wiederholt Zeichnen aktivieren
    End Sub

    ' Override the OnResize method
    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)  ' Call the base class method

        ' Finally restarts the timer even if the repaint request throws, which keeps the animation
        ' running.
        Try
            animationTimer.Stop()
            Invalidate()
        Finally
            animationTimer.Start()
        End Try

    End Sub


    ''' <summary>
    ''' Goldenrod here, in DefaultValue, in ResetPyramidColor and in ShouldSerializePyramidColor
    ''' must all agree for the designer's default handling.
    ''' </summary>
    Private _PyramidColor As Color = Color.Goldenrod

    ''' <summary>
    ''' Hidden from COM; COM clients use jhPyramidColor instead.
    ''' </summary>
    <Category("Appearance")>
    <Browsable(True)>
    <Description("Bestimmt die Füllfarbe der Pyramide.")>
    <DefaultValue(GetType(Color), "Goldenrod")>
    <DisplayName("Pyramid Color")>
    <ComVisible(False)>
    Public Property PyramidColor As Color
        Get
            Return _PyramidColor
        End Get
        Set(value As Color)
            If _PyramidColor <> value Then
                _PyramidColor = value
                Me.Invalidate() ' Eigenschaftsänderung
            End If
        End Set
    End Property

    ''' <summary>
    ''' The color as an ARGB Integer; alpha sits in the top byte, so any opaque color reads as
    ''' negative.
    ''' </summary>
    <ComVisible(True)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Property jhPyramidColor As Integer
        Get
            Return PyramidColor.ToArgb()
        End Get
        Set(value As Integer)
            PyramidColor = Color.FromArgb(value)
        End Set
    End Property


    <ComVisible(True)>
    Public Sub ResetPyramidColor()
        Me.PyramidColor = Color.Goldenrod
    End Sub

    ''' <summary>
    ''' The Windows Forms designer finds ResetX and ShouldSerializeX by name and writes the color
    ''' only when it differs from Goldenrod.
    ''' </summary>
    <ComVisible(True)>
    Public Function ShouldSerializePyramidColor() As Boolean
        Return _PyramidColor <> Color.Goldenrod
    End Function

    ''' <summary>
    ''' Renders the current frame at Width by Height into PNG bytes; calling OnPaint also raises
    ''' Paint and starts the timer, and a zero width or height makes the Bitmap constructor throw.
    ''' </summary>
    <ComVisible(True)>
    Public Function RenderToBytes() As Byte()

        Using bmp As New Bitmap(Me.Width, Me.Height)
            Using g = Graphics.FromImage(bmp)
                OnPaint(New PaintEventArgs(g, New Rectangle(0, 0, bmp.Width, bmp.Height)))
            End Using

            Using ms As New MemoryStream()
                bmp.Save(ms, Imaging.ImageFormat.Png)
                Return ms.ToArray()
            End Using
        End Using

    End Function

    ''' <summary>
    ''' The timer interval in milliseconds, read-only.
    ''' </summary>
    <ComVisible(True)>
    Public ReadOnly Property CasLecteryTime As Integer
        Get
            Return animationTimer.Interval
        End Get
    End Property

End Class
End Namespace
