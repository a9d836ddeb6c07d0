' Animates falling columns of characters on MatrixCanvas. A 50 ms DispatcherTimer clears the
' canvas and has each MatrixColumn advance and redraw its trail on every tick. Keys change the
' shared color, character set, font size and bold flag that every column uses. The column list is
' rebuilt on resize from the current width and font size.
Imports System.Windows
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Controls
Imports System.Windows.Threading
Imports System.Collections.Generic

Public Class ValrebexQuavevoMatrix


    ''' <summary>
    ''' Runs from the constructor onward, stops on Unloaded and is started again on Loaded.
    ''' </summary>
    Private ReadOnly _timer As DispatcherTimer
    Private ReadOnly _rand As Random = New Random()
    Private ReadOnly _columns As List(Of MatrixColumn) = New List(Of MatrixColumn)()
    Private _fontSize As Integer = 16
    Private _currentColor As Brush = Brushes.LimeGreen
    Private _isBold As Boolean = False
    Private _activeChars As String = MatrixColumn._chars

    Public Sub New()
        InitializeComponent()

        ' Initialisiere Spalten
        Dim columnCount = CInt(Width / _fontSize)
        For i = 0 To columnCount - 1
            _columns.Add(New MatrixColumn(i * _fontSize, _rand))
        Next

        ' Timer starten
        _timer = New DispatcherTimer()
        _timer.Interval = TimeSpan.FromMilliseconds(50)
        AddHandler _timer.Tick, AddressOf OnTick
        _timer.Start()
    End Sub

    Private Sub ValrebexQuavevoMatrix_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        _timer.Start()
    End Sub

    Private Sub ValrebexQuavevoMatrix_Unloaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Unloaded
        _timer.Stop()
    End Sub

    Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs)
        ' Each frame is built from scratch, so every column's whole trail is re-added on every
        ' tick.
        MatrixCanvas.Children.Clear()

        For Each column In _columns
            ' Draw takes the character set as an argument, so it does not use this property.
            column.ActiveChars = _activeChars
            column.Update(ActualHeight)
            column.Draw(MatrixCanvas, _fontSize, _currentColor, _isBold, _activeChars)
        Next
    End Sub

    Private Sub ValrebexQuavevoMatrix_SizeChanged(ByVal sender As Object, ByVal e As SizeChangedEventArgs) Handles Me.SizeChanged
        _columns.Clear()

        ' Column spacing uses the font size current at resize time; a later font change affects
        ' spacing only after the next resize. New columns also get new random starting heights.
        Dim columnCount = CInt(ActualWidth / _fontSize)
        For i = 0 To columnCount - 1
            _columns.Add(New MatrixColumn(i * _fontSize, _rand))
        Next
    End Sub

    Private Sub ValrebexQuavevoMatrix_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.Key
            Case Key.J
                _currentColor = Brushes.Blue
            Case Key.H
                _currentColor = Brushes.Red
            Case Key.X
                _currentColor = New SolidColorBrush(Color.FromRgb(244, 66, 125))
            Case Key.G
                _currentColor = Brushes.Green
            Case Key.K
                _currentColor = New SolidColorBrush(Color.FromRgb(82, 89, 164))
            Case Key.L
                _currentColor = New SolidColorBrush(Color.FromArgb(200, 0, 135, 83))
            Case Key.I
                _currentColor = Brushes.Yellow
            Case Key.P
                _currentColor = New SolidColorBrush(Color.FromRgb(255, 136, 0))
            Case Key.W
                _activeChars = MatrixColumn._charsValrebexQuavevo
            Case Key.R
                _activeChars = MatrixColumn._charsBeldatixBeldatixDiakoniePrivanorWohnheimBethanien
            Case Key.E
                _activeChars = MatrixColumn._charsBinary
            Case Key.Add
                ' Has no upper limit, while Subtract stops at 8.
                _fontSize += 1
            Case Key.Subtract
                _fontSize = Math.Max(8, _fontSize - 1)
            Case Key.Z
                _fontSize = 10
            Case Key.T
                _fontSize = 16
            Case Key.Enter
                ' Bold lasts only while Enter is held, because KeyUp clears it.
                _isBold = True
        End Select
    End Sub

    Private Sub ValrebexQuavevoMatrix_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        If e.Key = Key.Enter Then
            _isBold = False
        End If
    End Sub
End Class

Public Class MatrixColumn
    Public Shared ReadOnly _chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄ"
    Public Shared ReadOnly _chars1 As String = "אבגדהוזחטיכלמנסעפצקרשתabcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789▲♫→☺☻♥♦♣♠•⸸"
    Public Shared ReadOnly _charsBeldatixBeldatixDiakoniePrivanorWohnheimBethanien As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ123456789@#$%^&*()*&^%+-/~{[|`]}▲♫→☺☻♥♦♣♠•⸸Ϟ卍אה־׀׃׆בגטזחטד"
    Public Shared ReadOnly _charsValrebexQuavevo As String = "JH"
    Public Shared ReadOnly _charsBinary As String = "01"
    Private ReadOnly _rand As Random
    Private ReadOnly _x As Double
    Private _y As Double
    Private ReadOnly _trailLength As Integer = 10
    Private ReadOnly _positions As Queue(Of Double) = New Queue(Of Double)()
    Property ActiveChars As String

    Public Sub New(ByVal x As Double, ByVal rand As Random)
        _x = x
        _rand = rand
        ' Starting heights are spread randomly over [0, 500) so the columns do not fall in step.
        _y = rand.NextDouble() * 500
    End Sub

    Public Sub Update(ByVal height As Double)
        ' Falls 20 units per tick, about 400 per second at 50 ms. Once past the bottom it jumps to
        ' -100 and re-enters from above.
        _y += 20
        If _y > height Then
            _y = -100
        End If

        ' Keeps the last ten heights, oldest first; these form the trail that Draw renders.
        _positions.Enqueue(_y)
        If _positions.Count > _trailLength Then
            _positions.Dequeue()
        End If
    End Sub

    Public Sub Draw(canvas As Controls.Canvas, fontSize As Integer, colorBrush As Media.Brush, isBold As Boolean, chars As String)
        Dim delta As Double = 1.0 / _trailLength
        Dim itemCount = 0
        ' Every brush assigned in ValrebexQuavevoMatrix is a SolidColorBrush, so this cast
        ' succeeds for those brushes.
        Dim itemColor = TryCast(colorBrush, SolidColorBrush).Color

        ' Reverse yields the newest height first. With delta = 0.1 its alpha is 255, and the tenth
        ' entry gets 255 - 229.5, which CByte rounds to 26.
        For Each pos In _positions.Reverse()
            ' A new random character is chosen for each position on every frame, so the glyphs
            ' change constantly.
            Dim character = chars(_rand.Next(chars.Length)).ToString()

            Dim block = New TextBlock With {
                .Text = character,
                .FontSize = fontSize,
                .FontWeight = If(isBold, FontWeights.Bold, FontWeights.Normal),
                .Foreground = New SolidColorBrush(Color.FromArgb(CByte(255 - (itemCount * 255 * delta)), itemColor.R, itemColor.G, itemColor.B))
            }

            Canvas.SetLeft(block, _x)
            Canvas.SetTop(block, pos)
            canvas.Children.Add(block)
            itemCount += 1
        Next
    End Sub
End Class
