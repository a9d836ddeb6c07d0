' Windows Forms control that draws two point strands half a turn apart around the client centre,
' with a connecting line every 20 points. Both property setters raise PropertyChanging, store the
' value, raise PropertyChanged and repaint, but only when the value actually changes. Resizing
' also repaints, because every paint recomputes the layout from the current ClientSize.
Imports System.ComponentModel

Namespace UI.Controlls

    <ToolboxBitmap(GetType(DoppelHelix), "Quavevo.VelveviaTB.bmp")>
    Public Class DoppelHelix
        Inherits Control
        Implements INotifyPropertyChanged
        Implements INotifyPropertyChanging

#Region "Fields"

        ''' <summary>
        ''' Samples per paint; each sample draws one point on each strand. At zero or below, the
        ''' loop runs no times, so nothing is drawn and nothing is divided by zero.
        ''' </summary>
        Protected _NumPoints As Integer = 500

        Private Const HelixHeight As Integer = 400
        Private Const HelixRadius As Integer = 80
        ''' <summary>
        ''' Margin kept on every edge, as a fraction of the shorter side.
        ''' </summary>
        Private Const PaddingRatio As Double = 0.1

        ''' <summary>
        ''' Full revolutions covered across all samples; t runs from 0 up to just below 2π·Turns.
        ''' </summary>
        Protected _Turns As Integer = 5

#End Region

#Region "Properties"

        <Category("Helix"),
         Description("Die Anzahl der Turns, die die Doubble Helix fährt!"),
         Browsable(True),
         Bindable(True),
         EditorBrowsable(CType(-1, EditorBrowsableState)),
         DefaultValue(5),
         RefreshProperties(RefreshProperties.Repaint),
         DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Property Turns As Integer
            Get
                Return _Turns
            End Get
            Set(value As Integer)
                ' Assigning the current value raises no events and causes no repaint.
                If value <> _Turns Then
                    RaiseEvent PropertyChanging(Me, New PropertyChangingEventArgs(NameOf(Turns)))
                    _Turns = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Turns)))
                    Me.Invalidate()
                End If
            End Set
        End Property

        <Category("Helix"),
         Description("Die Anzahl der Helixpunkte die zur Konstrunktion der Helix verwendet werden!"),
         Browsable(True),
         Bindable(True),
         EditorBrowsable(CType(-1, EditorBrowsableState)),
         DefaultValue(500),
         RefreshProperties(RefreshProperties.Repaint),
         DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Property NumPoints As Integer
            Get
                Return _NumPoints
            End Get
            Set(value As Integer)
                If value <> _NumPoints Then
                    RaiseEvent PropertyChanging(Me, New PropertyChangingEventArgs(NameOf(NumPoints)))
                    _NumPoints = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(NumPoints)))
                    Me.Invalidate()
                End If
            End Set
        End Property

#End Region

#Region "Methods"

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)

            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            ' Client size inkl. Padding für symmetrisches Layout
            Dim w = Me.ClientSize.Width
            Dim h = Me.ClientSize.Height
            ' Example: a 300×200 client gives pad 20, usableW 260, usableH 160, drawHeight 60 and
            ' radius 80.
            Dim pad = CInt(Math.Min(w, h) * PaddingRatio)
            Dim usableW = w - 2 * pad
            Dim usableH = h - 2 * pad

            Dim centerX = w \ 2
            Dim centerY = h \ 2
            Dim drawHeight = usableH - 100
            Dim radius = Math.Min(usableW, usableH) \ 2

            For p = 0 To NumPoints - 1
                ' Example: with 500 points and 5 turns, p = 50 gives t = π.
                Dim t = (p * Math.PI * 2 * Turns) / NumPoints
                ' Here / is floating division, so y steps evenly from -drawHeight/2 up to just
                ' below +drawHeight/2; with drawHeight 60, p = 0 gives -30.
                Dim y = p * drawHeight / NumPoints - drawHeight / 2
                ' y affects the drawing only through depth, which scales the radius: y = -30 gives
                ' 1.03 and y = 30 gives 0.97.
                Dim depth = 1 - y / 1000 ' Tiefe (z-Skalierung)
                ' Depth 1.03 gives 255 and depth 0.97 gives 247; the result is clamped to the
                ' range 50 to 255.
                Dim alpha = Math.Max(50, Math.Min(255, CInt(255 * Math.Min(depth, 1))))

                Dim x1 = CInt(centerX + radius * Math.Cos(t) * depth)
                Dim y1 = CInt(centerY + radius * Math.Sin(t) * depth)
                ' Adding π places the second strand's point diametrically opposite the first.
                Dim x2 = CInt(centerX + radius * Math.Cos(t + Math.PI) * depth)
                Dim y2 = CInt(centerY + radius * Math.Sin(t + Math.PI) * depth)

                ' New pens are made for each sample because alpha changes per point; they are
                ' disposed at the end of the iteration.
                Dim pen1 = New Pen(Color.FromArgb(alpha, Color.Blue), 2)
                Dim pen2 = New Pen(Color.FromArgb(alpha, Color.Red), 2)
                Dim pen3 = New Pen(Color.FromArgb(alpha, Color.Green), 1)

                ' Helix-Linien
                g.DrawEllipse(pen1, x1 - 1, y1 - 1, 2, 2)
                g.DrawEllipse(pen2, x2 - 1, y2 - 1, 2, 2)

                ' Verbindungslinie alle 20 steps
                If (p Mod 20 = 0) Then
                    g.DrawLine(pen3, x1, y1, x2, y2)
                End If

                pen1.Dispose()
                pen2.Dispose()
                pen3.Dispose()
            Next
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Me.Invalidate()
        End Sub

#End Region

#Region "Events"

        Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
        Public Event PropertyChanging(sender As Object, e As PropertyChangingEventArgs) Implements INotifyPropertyChanging.PropertyChanging

#End Region
    End Class
End Namespace
