' Describes one node: a centre position and size plus the colour, icon, ring and label settings
' that GraphControl reads when drawing and hit-testing it.
Namespace UI.Controlls
Public Class GraphNode
    Public Property Id As String
    Public Property Name As String

    Public Property Position As Point
    Public Property Size As Size = New Size(44, 44)

    ' ------------------------------------------------------------
    ' Icon
    ' ------------------------------------------------------------
    Public Property FillColor As Color = Color.LightSteelBlue
    Public Property BorderColor As Color = Color.White
    Public Property BorderWidth As Single = 2.0F

    Public Property Icon As Image = Nothing
    Public Property IconPadding As Integer = 10    ' Pixel margin

    ' ------------------------------------------------------------
    ' Progress/Spinner Ring
    ' ------------------------------------------------------------
    Public Property ShowRing As Boolean = True            ' useable/not usable
    Public Property RingThickness As Single = 6.0F         ' pen width
    Public Property RingGap As Integer = 3              ' gap beween inner + outer circle
    Public Property BaseRingColor As Color = Color.FromArgb(220, 220, 220)
    Public Property ActiveRingColor As Color = Color.SteelBlue
    ''' <summary>
    ''' While IsBusy is set the ring shows the spinning arc and Progress is ignored; Progress is
    ''' read as a percentage and clamped to 0..100 only when drawn.
    ''' </summary>
    Public Property IsBusy As Boolean = False
    Public Property Progress As Integer = 0

    ' ------------------------------------------------------------
    ' Label
    ' ------------------------------------------------------------
    Public Property ShowLabel As Boolean = True
    Public Property LabelColor As Color = Color.White

    ' ------------------------------------------------------------
    ' Hilfsmethoden
    ' ------------------------------------------------------------
    Public ReadOnly Property Bounds As Rectangle
        Get
            ' Position is the centre: the default 44x44 size at (100, 100) gives bounds (78, 78,
            ' 44, 44); with an odd size, integer division puts the extra pixel right and below.
            Return New Rectangle(Position.X - Size.Width \ 2,
                                 Position.Y - Size.Height \ 2,
                                 Size.Width, Size.Height)
        End Get
    End Property

    Public ReadOnly Property Center As PointF
        Get
            ' Same point as Position, as a PointF, used as both ends of edge lines.
            Return New PointF(Position.X, Position.Y)
        End Get
    End Property
End Class
End Namespace
