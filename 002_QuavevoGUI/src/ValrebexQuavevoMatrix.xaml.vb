' Draws a falling-character matrix effect into an Image. On first load, initialization sizes two
' same-sized bitmaps to the control, measures one glyph cell and creates one drop counter per
' column. After Start, a thread-pool timer marshals each tick to the UI thread. There each frame
' lays a translucent black rectangle plus one random glyph per column over the previous content,
' so older glyphs fade into trails. The frame is then copied into the WriteableBitmap that jhImage
' shows. Initialization must have run before Start, because the tick reads the bitmaps it creates.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Runtime
Imports System.Security.Cryptography
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media
Imports System.Windows.Media.Animation
Imports System.Windows.Media.Effects
Imports System.Windows.Media.Imaging
Imports System.Timers
Imports System.Windows.Threading

Partial Public Class ValrebexQuavevoMatrix
    Inherits UserControl

#Region "Variablen"

    ' Boolen rendert uns anhand einer false/true Abfrage die Mehtode
    Protected jhLoadedFlag As Boolean = False

    Protected jhFramePerSecond As Integer = 30
    Protected jhCanvasRect As Rect
    Protected jhCryptoRandom As MatrixCryptoRandom = New MatrixCryptoRandom
    ''' <summary>
    ''' One counter per column: the row at which that column draws its next glyph, advanced by one
    ''' every frame.
    ''' </summary>
    Protected jhDrops As Integer()
    Protected jhRenderTargetBitmap As RenderTargetBitmap
    Protected jhWriteableBitmap As WriteableBitmap
    Protected jhBackgroundBrush As Brush
    ''' <summary>
    ''' Each frame covers the whole canvas with black at this opacity, so a glyph darkens a little
    ''' more on every later frame.
    ''' </summary>
    Protected jhBackgroundBrushOpacity As Single = 0.1F
    Protected jhTextBrush As Brush
    Protected jhTextFontFamily As System.Windows.Media.FontFamily
    Protected jhRenderingEmSize As Integer = 16
    Protected jhGlyphTypeface As GlyphTypeface
    Protected jhLetterAdvanceWidth As Double
    Protected jhLetterAdvanceHeight As Double
    Protected jhBaselineOrigin As Point
    ''' <summary>
    ''' The first character's advance width sets the column width for the whole set, which holds
    ''' because the font is monospaced.
    ''' </summary>
    Protected jhAvaiableLetterChars As String = "abcdefghijklmnopqrstuvwxyz1234567890▲"

    ''' <summary>
    ''' Set on the UI thread while a frame is being drawn; timer ticks that see it set are dropped
    ''' instead of queued.
    ''' </summary>
    Protected jhDispatcherTimerMonitorFlag As Boolean = False
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, not on the UI thread.
    ''' </summary>
    Protected jhDispatcherTimer As System.Timers.Timer = New System.Timers.Timer

#End Region

#Region "Method"

    Protected Function GetBeldatixQuavevoMatrixGlyphs() As List(Of Char)
        Dim jhGlyphs As List(Of Char) = New List(Of Char)

        jhGlyphs.AddRange(jhAvaiableLetterChars.ToCharArray())
        Return jhGlyphs
    End Function

    Public Sub New()
        InitializeComponent()

        ' With AutoReset the timer keeps firing every interval until Stop is called.
        jhDispatcherTimer.AutoReset = True
        ' Loaded is also wired by the Handles clause on the handler, so the handler runs twice per
        ' load; the guard in TriggerBeldatixQuavevoDissoziation turns the second run into a no-op.
        AddHandler Loaded, AddressOf ValrebexQuavevoMatrix_Loaded
        AddHandler jhDispatcherTimer.Elapsed, AddressOf BeldatixBeldatixDispatcherTimerTick
    End Sub

    Private Sub ValrebexQuavevoMatrix_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        TriggerBeldatixQuavevoDissoziation()
    End Sub

    ''' <summary>
    ''' Initializes only once. Later size changes go through DimensionChanged.
    ''' </summary>
    Public Sub TriggerBeldatixQuavevoDissoziation()
        If jhLoadedFlag = False Then
            jhLoadedFlag = True
            BeldatixQuavevoMyInitialize()
        End If
    End Sub

    ''' <summary>
    ''' The pool-thread call re-enters this same method through the synchronous Dispatcher.Invoke,
    ''' so the drawing branch always runs on the UI thread.
    ''' </summary>
    Private Sub BeldatixBeldatixDispatcherTimerTick(sender As Object, e As EventArgs)
        ' Zunächst prüfen, ob Aufruf vom UI Thread kommt
        If Dispatcher.CheckAccess() = False Then
            ' Falls nicht via Dispatcher Aufruf durchführen
            ' Spart eine Delegate-Deklaration
            Dim dispTimerTi As ElapsedEventHandler = AddressOf BeldatixBeldatixDispatcherTimerTick
            If jhDispatcherTimerMonitorFlag = False Then
                Dispatcher.Invoke(dispTimerTi, sender, e)
            End If
        Else
            jhDispatcherTimerMonitorFlag = True
            Dim drawingVisual As DrawingVisual = BeldatixBeldatixRenderDrops()
            ' Render composites onto what the bitmap already holds without clearing it; this is
            ' what produces the fading trails.
            jhRenderTargetBitmap.Render(drawingVisual)
            jhWriteableBitmap.Lock()
            ' Both bitmaps are Pbgra32 at the same size, so the strides match. For example,
            ' 800×600 gives a stride of 3200 bytes and a buffer of 1,920,000 bytes.
            jhRenderTargetBitmap.CopyPixels(New Int32Rect(0, 0, jhRenderTargetBitmap.PixelWidth, jhRenderTargetBitmap.PixelHeight), jhWriteableBitmap.BackBuffer, jhWriteableBitmap.BackBufferStride * jhWriteableBitmap.PixelHeight,
                                        jhWriteableBitmap.BackBufferStride)
            ' Marking the whole area dirty makes WPF redraw the full image after Unlock.
            jhWriteableBitmap.AddDirtyRect(New Int32Rect(0, 0, jhRenderTargetBitmap.PixelWidth, jhRenderTargetBitmap.PixelHeight))
            jhWriteableBitmap.Unlock()
            jhDispatcherTimerMonitorFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds everything from the current size: new bitmaps, drops back at row zero, a new Image
    ''' source. The timer's running state is kept.
    ''' </summary>
    Public Sub DimensionChanged()
        BeldatixQuavevoMyInitialize()
    End Sub

    ''' <summary>
    ''' Richtet alles ein, was der Tick liest: Fläche, ein Tropfen je Spalte, zwei gleich große
    ''' Bitmaps (jhImage zeigt die beschreibbare), Pinsel, Schrift, Zeichenmaße und das Intervall.
    ''' </summary>
    Protected Sub BeldatixQuavevoMyInitialize()
        ' ActualWidth is 0 before layout, and the floor of 1 keeps the bitmaps from having zero
        ' size.
        Dim pixelWidth As Integer = Math.Max(1, CInt(ActualWidth))
        Dim pixelHeight As Integer = Math.Max(1, CInt(ActualHeight))
        jhCanvasRect = New Rect(0, 0, pixelWidth, pixelHeight)
        ' Courier New (WGL4) enthält jedes Zeichen des Satzes, auch das Dreieck.
        jhTextFontFamily = New System.Windows.Media.FontFamily("Courier New")
        ' The result flag is discarded; jhGlyphTypeface is filled through the ByRef argument.
        Call New Typeface(jhTextFontFamily, FontStyles.Normal, FontWeights.Normal, FontStretches.Normal).TryGetGlyphTypeface(jhGlyphTypeface)
        ' Advance widths are in em units. An advance of 0.6 em at size 16 gives a 9.6-pixel
        ' column.
        jhLetterAdvanceWidth = jhGlyphTypeface.AdvanceWidths(jhGlyphTypeface.CharacterToGlyphMap(AscW(GetBeldatixQuavevoMatrixGlyphs()(0)))) * jhRenderingEmSize
        jhLetterAdvanceHeight = jhGlyphTypeface.Height * jhRenderingEmSize
        jhBaselineOrigin = New Point(0, jhGlyphTypeface.Baseline * jhRenderingEmSize)
        ' VB array bounds are upper indices, so this makes floor(width/advance) entries. For
        ' example, 800/9.6 gives 83 columns, and there is always at least one.
        jhDrops = New Integer(Math.Max(1, CInt(Math.Floor(pixelWidth / jhLetterAdvanceWidth))) - 1) {}
        jhRenderTargetBitmap = New RenderTargetBitmap(pixelWidth, pixelHeight, 96, 96, PixelFormats.Pbgra32)
        jhWriteableBitmap = New WriteableBitmap(pixelWidth, pixelHeight, 96, 96, PixelFormats.Pbgra32, Nothing)
        jhImage.Source = jhWriteableBitmap
        jhBackgroundBrush = New SolidColorBrush(Colors.Black) With {.Opacity = jhBackgroundBrushOpacity}
        ' Keeps a colour already set through SetBeldatixBeldatixQuavevoColor; lime is only the
        ' default.
        If jhTextBrush Is Nothing Then jhTextBrush = Brushes.Lime
        ' At 30 frames per second this is 1000/30 ≈ 33.3 ms.
        jhDispatcherTimer.Interval = 1000 / jhFramePerSecond
    End Sub

    Private Function BeldatixBeldatixRenderDrops() As DrawingVisual
        Dim drawingVisual As DrawingVisual = New DrawingVisual
        Dim drawingContext As DrawingContext = drawingVisual.RenderOpen()

        drawingContext.DrawRectangle(jhBackgroundBrush, Nothing, jhCanvasRect)
        Dim glyphIndexes As List(Of UShort) = New List(Of UShort)
        Dim advanceWidth As List(Of Double) = New List(Of Double)
        Dim glpyhOffsets As List(Of Point) = New List(Of Point)
        For dropsIndex As Integer = 0 To jhDrops.Length - 1
            Dim width As Double = jhBaselineOrigin.X + (jhLetterAdvanceWidth * dropsIndex)
            ' Column i is placed at i × cell width. Its next glyph sits drops(i) cell heights
            ' below the baseline origin.
            Dim height As Double = jhBaselineOrigin.Y + (jhLetterAdvanceHeight * jhDrops(dropsIndex))
            ' A glyph is only added if it fits entirely above the bottom edge.
            If height + jhLetterAdvanceHeight < jhCanvasRect.Height Then
                Dim glyphIndex As UShort = jhGlyphTypeface.CharacterToGlyphMap(AscW(jhAvaiableLetterChars(jhCryptoRandom.[Next](0, jhAvaiableLetterChars.Length - 1))))
                glyphIndexes.Add(glyphIndex)
                ' With zero advances, each glyph is placed only by its own offset from the run
                ' origin. GlyphRun offsets count Y upward, hence the negated height.
                advanceWidth.Add(0R)
                glpyhOffsets.Add(New Point(width, -height))
            End If
            ' A column that has passed the bottom restarts only when NextDouble exceeds 0.775, so
            ' columns restart on staggered ticks.
            If (jhDrops(dropsIndex) * jhLetterAdvanceHeight > jhCanvasRect.Height) AndAlso jhCryptoRandom.NextDouble() > 0.775 Then
                jhDrops(dropsIndex) = 0
            End If
            ' Runs after any reset, so a restarted column resumes at row 1.
            jhDrops(dropsIndex) += 1
        Next
        ' When every column is below the bottom, the frame only adds the fading rectangle.
        If glyphIndexes.Count > 0 Then
            Dim glyphRun As GlyphRun = New GlyphRun(jhGlyphTypeface, 0, False, jhRenderingEmSize, glyphIndexes, jhBaselineOrigin, _
                advanceWidth, glpyhOffsets, Nothing, Nothing, Nothing, Nothing, _
                Nothing)
            drawingContext.DrawGlyphRun(jhTextBrush, glyphRun)
        End If

        ' The DrawingContext must be closed before the visual's content can be rendered.
        drawingContext.Close()
        Return drawingVisual
    End Function

    Public Property RenderFontSize() As Integer
        Get
            ' The size is read only during initialization, so a change shows after
            ' DimensionChanged.
            Return jhRenderingEmSize
        End Get
        Set(value As Integer)
            jhRenderingEmSize = value
        End Set
    End Property

    Public Sub SetBeldatixBeldatixQuavevoColor(ValrebexQuavevoValue As System.Windows.Media.Color)
        ' The next tick uses the new brush, and re-initialization keeps it.
        jhTextBrush = New SolidColorBrush(ValrebexQuavevoValue)
    End Sub

    Public Sub Start()
        ' Requires prior initialization, because ticks read the bitmaps it creates.
        jhDispatcherTimer.Start()
    End Sub

    Public Sub [Stop]()
        jhDispatcherTimer.[Stop]()
    End Sub
#End Region
End Class
