' Draws a Graph of circular nodes and straight edges in a zoomable, pannable view, and lets the
' user drag nodes, pan with the middle button or the scroll bars, and zoom with the wheel about
' the cursor. Painting and hit-testing share one mapping: a world point minus the top-left of the
' padded node bounds, times _zoom, plus _pan in screen pixels. Each path that changes zoom or pan
' ends in UpdateScrollBars, which derives bar ranges from those same bounds, and the scroll
' handlers write bar values back into the pan. A timer advances a shared spin angle for busy
' nodes.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Design
Namespace UI.Controlls
<ToolboxBitmap(GetType(GraphControl), "Quavevo.VelveviaTB.bmp")>
<Designer(GetType(GraphControlDesigner))>
Partial Public Class GraphControl

#Region "M1 - PROPERTIES Graph, Zoom, Pan"
    Private _graph As Graph
    Private _zoom As Single = 1.0F
    Private _pan As PointF

    ''' <summary>
    ''' Node being dragged with the left button, or Nothing; _dragOffset keeps the node's position
    ''' relative to the grabbed world point so it does not jump to the cursor.
    ''' </summary>
    Private _dragNode As GraphNode
    Private _dragOffset As Point

    ''' <summary>
    ''' Middle-button panning state; _lastMouse holds the previous screen point so each move adds
    ''' only the delta.
    ''' </summary>
    Private _panning As Boolean
    Private _lastMouse As Point

    ''' <summary>
    ''' Angle in degrees, kept in 0..360 by TimerTick, at which the busy arc of every busy node
    ''' starts.
    ''' </summary>
    Private _spinAngle As Single
    ''' <summary>
    ''' True only inside the Try block of UpdateScrollBars; the Finally resets it even if a bar
    ''' assignment throws.
    ''' </summary>
    Private _syncScroll As Boolean
    Private _lastSbUpdateTick As Integer

#End Region

#Region "M1 - WF Parameter"
    ''' <summary>
    ''' Screen pixels left free on each side by FitGraphToViewport; MinZoom and MaxZoom bound every
    ''' value written through Zoom.
    ''' </summary>
    Public Property FitPadding As Integer = 20
    Public Property MinZoom As Single = 0.1F
    Public Property MaxZoom As Single = 10.0F
#End Region

    ''' <summary>
    ''' Both scroll bars become child controls and the spin timer starts at construction, so
    ''' TimerTick runs from then on and returns early while no node is busy.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Controls.Add(HScrollBar)
        Controls.Add(VScrollBar)
        _timer.Start()
    End Sub

#Region "M2 - PROPERTIES Grpah Model"
    Public Property Graph As Graph
        Get
            Return _graph
        End Get
        Set(value As Graph)
            ' Replacing the graph keeps the current zoom and pan; only the scroll bars are
            ' recomputed for the new bounds.
            _graph = value
            UpdateScrollBars()
            Invalidate()
        End Set
    End Property

    Public Property Zoom As Single
        Get
            Return _zoom
        End Get
        Set(value As Single)
            ' Clamps into MinZoom..MaxZoom, so 12 becomes 10 with the defaults; a change below
            ' 0.0001 is dropped without recomputing bars or repainting.
            value = Math.Max(Me.MinZoom, Math.Min(Me.MaxZoom, value))
            If Math.Abs(_zoom - value) < 0.0001F Then Exit Property
            _zoom = value
            UpdateScrollBars()
            Invalidate()
        End Set
    End Property

    Public Property Pan As PointF
        Get
            Return _pan
        End Get
        Set(value As PointF)
            ' Mouse panning and the scroll handlers write _pan directly and skip this setter;
            ' assigning here also resyncs the scroll bars.
            _pan = value
            UpdateScrollBars()
            Invalidate()
        End Set
    End Property
#End Region

#Region "M3 - DRAW Empty Hint"
    Private Sub DrawEmptyHint(g As Graphics)
        Using f As New Font("Segoe UI", 10, FontStyle.Italic),
            b As New SolidBrush(Color.Gray)

            g.DrawString("GraphEngine: no graph loaded.", f, b, 10, 10)
        End Using
    End Sub
#End Region

#Region "M4 - ZOOM TRANSFORM"
    Private Sub ApplyTransform(g As Graphics)
        ' Bounds are recomputed on every paint, so the world origin follows the current top-left
        ' extent of the nodes.
        Dim wb As RectangleF = GetGraphWorldBounds()

        g.ResetTransform()
        ' With no nodes the bounds are empty and world coordinates are only scaled and panned.
        If Not wb.IsEmpty Then
            g.TranslateTransform(-wb.Left, -wb.Top, MatrixOrder.Append)
        End If
        ' The inverse of ScreenToWorld: world offset, then zoom, then the pan in screen pixels.
        g.ScaleTransform(_zoom, _zoom, MatrixOrder.Append)
        g.TranslateTransform(_pan.X, _pan.Y, MatrixOrder.Append)
    End Sub
#End Region

#Region "M5 - RENDER - EDGE"
    Private Sub DrawEdge(g As Graphics, ed As GraphEdge)
        ' Edges with a missing endpoint are skipped rather than throwing.
        If ed Is Nothing Then Exit Sub
        If ed.FromNode Is Nothing Then Exit Sub
        If ed.ToNode Is Nothing Then Exit Sub

        Using p As New Pen(ed.LineColor, ed.LineWidth)
            p.StartCap = LineCap.Round
            p.EndCap = LineCap.Round

            ' Drawn centre to centre; OnPaint draws all edges before any node, so node fills cover
            ' the line ends.
            g.DrawLine(p, ed.FromNode.Center, ed.ToNode.Center)
        End Using
    End Sub
#End Region

#Region "M6 - RENDER - NODES"
    Private Sub DrawNode(g As Graphics, n As GraphNode)
        ' Layers are drawn in a fixed order of fill, ring, border, icon and label, each painting
        ' over the previous one.
        Dim r As Rectangle = n.Bounds

        ' FILL
        Using sb As New SolidBrush(n.FillColor)
            g.FillEllipse(sb, r)
        End Using

        ' PROGRESS-RING
        If n.ShowRing Then
            Me.DrawNodeRing(g, n)
        End If

        ' INNER BORDER
        Using p As New Pen(n.BorderColor, n.BorderWidth)
            g.DrawEllipse(p, r)
        End Using

        ' Icon (cleanzed, due to Bounds)
        If n.Icon IsNot Nothing Then
            Me.DrawNodeIcon(g, n)
        End If

        ' LABEL
        If n.ShowLabel AndAlso Not String.IsNullOrEmpty(n.Name) Then
            Using f As New Font("Segoe UI", 8.5F, FontStyle.Regular),
                b As New SolidBrush(n.LabelColor)

                ' The label is centred on the node bounds by its measured size and is not clipped,
                ' so long names overflow the circle.
                Dim sz = g.MeasureString(n.Name, f)

                g.DrawString(n.Name, f, b,
                             r.X + (r.Width - sz.Width) / 2,
                             r.Y + (r.Height - sz.Height) / 2)
            End Using
        End If

    End Sub
#Region "M6.1 - RENDER - NODES - RING"
    Private Sub DrawNodeRing(g As Graphics, n As GraphNode)
        ' -----------------------------------------
        ' GAP - Ring outside Outer-Border
        ' -----------------------------------------
        Dim r As Rectangle = n.Bounds
        ' With the defaults, 44x44 bounds grow by RingGap 3 to 50x50 and then shrink in
        ' InflateForPen by 6\2+1 = 4 per side to 42x42, so the ring lies inside the node bounds.
        r.Inflate(n.RingGap, n.RingGap)

        Dim ringRect As Rectangle = Me.InflateForPen(r, CInt(n.RingThickness))

        ' ---------------------------------------------
        ' Pen - Background Ring
        ' ---------------------------------------------
        Using base As New Pen(n.BaseRingColor, n.RingThickness)
            base.StartCap = LineCap.Round
            base.EndCap = LineCap.Round
            ' A full circle in the base colour lies under the active arc and shows the unfilled
            ' track.
            g.DrawArc(base, ringRect, 0, 360)
        End Using

        ' ---------------------------------------------
        ' Active Ring
        ' ---------------------------------------------
        Using p As New Pen(n.ActiveRingColor, n.RingThickness)
            p.StartCap = LineCap.Round
            p.EndCap = LineCap.Round

            ' IsBusy takes precedence over Progress: a busy node shows a fixed 70-degree arc
            ' starting at _spinAngle, which TimerTick turns 6 degrees per tick.
            If n.IsBusy Then
                ' -------------------------------------------------
                ' Spin Mode
                ' -------------------------------------------------
                Dim segment As Single = 70.0F
                g.DrawArc(p, ringRect, Me._spinAngle, segment)

            Else
                ' -------------------------------------------------
                ' Progress Mode
                ' -------------------------------------------------
                Dim prog As Integer = n.Progress
                ' Progress is clamped to 0..100 only for drawing; the node keeps its raw value.
                If prog < 0 Then prog = 0
                If prog > 100 Then prog = 100

                ' Sweep in degrees, drawn clockwise from the top (-90); progress 25 gives 90
                ' degrees, and at 0 no active arc is drawn.
                Dim sweep As Single = 360.0F * prog / 100.0F

                If sweep > 0.1F Then
                    g.DrawArc(p, ringRect, -90, sweep)
                End If

            End If
        End Using
    End Sub

#End Region

#Region "M6.2 - RENDER - NODE - ICON"
    Private Sub DrawNodeIcon(g As Graphics, n As GraphNode)
        Dim r As Rectangle = n.Bounds
        ' The icon area is the node bounds minus IconPadding per side, so 44 minus 2x10 gives
        ' 24x24; an area of 2 pixels or less skips the icon.
        Dim target As Rectangle = Rectangle.Inflate(r, -n.IconPadding, -n.IconPadding)

        If target.Width <= 2 OrElse target.Height <= 2 Then Exit Sub

        Dim iw As Integer = n.Icon.Width
        Dim ih As Integer = n.Icon.Height
        If iw <= 0 OrElse ih <= 0 Then Exit Sub

        ' One factor for both axes keeps the aspect ratio and may enlarge small icons: a 32x16
        ' icon in 24x24 gets 0.75 and is drawn 24x12, centred on the node.
        Dim scale As Single = Math.Min(target.Width / CSng(iw), target.Height / CSng(ih))

        Dim w As Integer = CInt(iw * scale)
        Dim h As Integer = CInt(ih * scale)

        Dim cx As Integer = r.X + r.Width \ 2
        Dim cy As Integer = r.Y + r.Height \ 2

        Dim dest As New Rectangle(cx - w \ 2, cy - h \ 2, w, h)
        g.DrawImage(n.Icon, dest)
    End Sub
#End Region

#Region "M6.3 - RENDER - NODE - HELPER"
    Private Function InflateForPen(r As Rectangle, thickness As Integer) As Rectangle
        ' Shrinks rather than grows, by half the pen width plus one pixel per side; thickness 6
        ' gives 4, so a pen of that width drawn on the result stays inside r.
        Dim pad As Integer = (thickness \ 2) + 1

        Dim inflated As Rectangle = r
        inflated.Inflate(-pad, -pad)

        Return inflated
    End Function
#End Region

#End Region

#Region "M7 - INTERAKTION (Hit-Test, Drag, Zoom, Pan)"

#Region "M7.1 - HIt-Test"
    Private Function HitTestNode(screenPt As Point) As GraphNode
        If _graph Is Nothing Then Return Nothing

        Dim wp = ScreenToWorld(screenPt)

        ' Walks backwards because nodes are painted in list order, so the last one is on top and
        ' must win; the test uses the bounding rectangle, so the corners outside the circle also
        ' hit.
        For i = _graph.Nodes.Count - 1 To 0 Step -1
            Dim n = _graph.Nodes(i)
            If n.Bounds.Contains(CInt(wp.X), CInt(wp.Y)) Then
                Return n
            End If
        Next

        Return Nothing
    End Function

    Private Function ScreenToWorld(p As Point) As PointF
        Dim wb As RectangleF = GetGraphWorldBounds()

        ' Inverse of ApplyTransform: remove the pan, divide by zoom, then add back the bounds
        ' origin. With pan x 10, zoom 2 and bounds left 38, screen x 110 gives (110-10)/2+38 = 88.
        Dim x As Single = (p.X - _pan.X) / _zoom
        Dim y As Single = (p.Y - _pan.Y) / _zoom

        If Not wb.IsEmpty Then
            x += wb.Left
            y += wb.Top
        End If

        Dim wp As New PointF(x, y)
        Return wp
    End Function
#End Region

#Region "M7.2 - Mouse Hadling"

    ''' <summary>
    ''' Left button on a node starts dragging it; the middle button starts panning.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)

        If e.Button = MouseButtons.Left Then
            _dragNode = HitTestNode(e.Location)
            If _dragNode IsNot Nothing Then
                Dim wp = ScreenToWorld(e.Location)
                ' A node at (100, 100) grabbed at world (95, 104) stores (5, -4); OnMouseMove adds
                ' it back so the node keeps its place under the cursor.
                _dragOffset = New Point(_dragNode.Position.X - CInt(wp.X), _dragNode.Position.Y - CInt(wp.Y))
            End If
        ElseIf e.Button = MouseButtons.Middle Then
            _panning = True
            _lastMouse = e.Location
            Cursor = Cursors.SizeAll
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)

        If _dragNode IsNot Nothing Then
            Dim wp = ScreenToWorld(e.Location)
            ' Position is rounded to whole world pixels; the bars are not updated until the button
            ' is released.
            _dragNode.Position = New Point(CInt(wp.X) + _dragOffset.X, CInt(wp.Y) + _dragOffset.Y)
            Invalidate()
        ElseIf _panning Then
            ' Pan is in screen pixels, so the raw mouse delta moves the view one to one at any
            ' zoom.
            _pan = New PointF(_pan.X + e.X - _lastMouse.X, _pan.Y + e.Y - _lastMouse.Y)
            _lastMouse = e.Location
            Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' A scroll bar moved by the user sets the pan; values written by UpdateScrollBars are skipped.
    ''' </summary>
    Private Sub HScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar.Scroll
        If _syncScroll Then Exit Sub
        ' Bar value v maps to pan -v, the inverse of UpdateScrollBars, so value 0 shows the left
        ' edge of the padded bounds.
        _pan = New PointF(-e.NewValue, _pan.Y)
        Invalidate()
    End Sub

    Private Sub VScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBar.Scroll
        If _syncScroll Then Exit Sub
        _pan = New PointF(_pan.X, -e.NewValue)
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)

        If e.Button = MouseButtons.Left Then
            If _dragNode IsNot Nothing Then
                _dragNode = Nothing
                ' Dragging can change the node bounds, so bar ranges are recomputed on release
                ' rather than on each move.
                UpdateScrollBars()
                Invalidate()
            End If

        ElseIf e.Button = MouseButtons.Middle Then
            _panning = False
            Cursor = Cursors.Default
            UpdateScrollBars()
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        MyBase.OnMouseWheel(e)

        ' ZOOM
        Dim factor As Single = If(e.Delta > 0, 1.1F, 1.0F / 1.1F)
        ZoomAt(e.Location, _zoom * factor)
        ' The Zoom setter already updated the bars, but before ZoomAt moved the pan, so they are
        ' synced again here.
        UpdateScrollBars()
        Invalidate()
    End Sub
#End Region


    Private Sub TimerTick(sender As Object, e As EventArgs) Handles _timer.Tick
        If _graph Is Nothing Then Exit Sub

        ' Repaints only while at least one node is busy; otherwise the angle stays put and no
        ' repaint is requested.
        Dim n1 As Boolean = False
        For Each n In _graph.Nodes
            If n.IsBusy Then
                n1 = True
                Exit For
            End If
        Next

        If Not n1 Then Exit Sub

        _spinAngle += 6.0F
        ' Subtracting rather than resetting keeps the angle within 0..360 without a jump in the
        ' spin.
        If _spinAngle >= 360.0F Then _spinAngle -= 360.0F

        Invalidate()
    End Sub

#End Region

#Region "M8 - ONPAINT"
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics

        g.SmoothingMode = SmoothingMode.AntiAlias
        g.PixelOffsetMode = PixelOffsetMode.HighQuality

        g.Clear(BackColor)

        If _graph Is Nothing Then
            DrawEmptyHint(g)
            Exit Sub
        End If

        ' State is restored after drawing so the world transform does not stay on the Graphics.
        Dim st = g.Save

        ApplyTransform(g)

        For Each ed In _graph.Edges
            DrawEdge(g, ed)
        Next

        For Each n In _graph.Nodes
            DrawNode(g, n)
        Next

        g.Restore(st)
    End Sub
#End Region

#Region "M9 - Helfer für ScrollBars und Fit"
    Private Function GetGraphWorldBounds() As RectangleF
        If _graph Is Nothing OrElse _graph.Nodes.Count = 0 Then
            Return RectangleF.Empty
        End If

        ' Union of the bounds of all nodes, then 40 world units of padding per side; one 44x44
        ' node at (100, 100) gives (38, 38)-(162, 162). No graph or no nodes returns Empty.
        Dim minX As Single = Single.MaxValue
        Dim minY As Single = Single.MaxValue
        Dim maxX As Single = Single.MinValue
        Dim maxY As Single = Single.MinValue

        For Each n In _graph.Nodes
            Dim r = n.Bounds
            minX = Math.Min(minX, r.Left)
            minY = Math.Min(minY, r.Top)
            maxX = Math.Max(maxX, r.Right)
            maxY = Math.Max(maxY, r.Bottom)
        Next

        Dim pad As Single = 40
        Return RectangleF.FromLTRB(minX - pad,
                                   minY - pad,
                                   maxX + pad,
                                   maxY + pad)
    End Function

    Private Function GetViewportSize() As Size
        Dim w = ClientSize.Width
        Dim h = ClientSize.Height

        ' Visible bars take space from the client area; the result is at least 1x1 even for a
        ' collapsed control.
        If _VScrollBar IsNot Nothing AndAlso _VScrollBar.Visible Then
            w -= _VScrollBar.Width
        End If
        If _HScrollBar IsNot Nothing AndAlso _HScrollBar.Visible Then
            h -= _HScrollBar.Height
        End If

        If w < 1 Then w = 1
        If h < 1 Then h = 1

        Dim result As Size = New Size(w, h)
        Return result
    End Function

    Private Sub UpdateScrollBars()
        If Me._HScrollBar Is Nothing Then Exit Sub
        If Me._VScrollBar Is Nothing Then Exit Sub

        Me._syncScroll = True
        Try
            If _graph Is Nothing OrElse _graph.Nodes.Count = 0 Then
                Me._HScrollBar.Visible = False
                Me._VScrollBar.Visible = False
                If Me._HScrollBar.Value <> 0 Then Me._HScrollBar.Value = 0
                If Me._VScrollBar.Value <> 0 Then Me._VScrollBar.Value = 0
                Exit Sub
            End If

            Dim wb As RectangleF = GetGraphWorldBounds()
            If wb.IsEmpty Then
                Me._HScrollBar.Visible = False
                Me._VScrollBar.Visible = False
                If Me._HScrollBar.Value <> 0 Then Me._HScrollBar.Value = 0
                If Me._VScrollBar.Value <> 0 Then Me._VScrollBar.Value = 0
                Exit Sub
            End If

            ' Both bars are hidden first so the first pass measures the full client area.
            Me._HScrollBar.Visible = False
            Me._VScrollBar.Visible = False

            Dim view1 = GetViewportSize()
            Dim docW As Integer = CInt(Math.Ceiling(wb.Width * _zoom))
            Dim docH As Integer = CInt(Math.Ceiling(wb.Height * _zoom))

            Dim needH As Boolean = (docW > view1.Width)
            Dim needV As Boolean = (docH > view1.Height)

            Me._HScrollBar.Visible = needH
            Me._VScrollBar.Visible = needV

            ' Second pass: showing one bar shrinks the other axis, which may then need a bar too.
            ' With client 300x200, bar size 17 and document 310x190, pass one shows only the
            ' horizontal bar, leaving 183 high, so pass two adds the vertical one.
            Dim view2 = GetViewportSize()

            needH = (docW > view2.Width)
            needV = (docH > view2.Height)

            Me._HScrollBar.Visible = needH
            Me._VScrollBar.Visible = needV

            Dim view = GetViewportSize()

            ' Range (0..contract)
            Dim rangeX As Integer = Math.Max(0, docW - view.Width)
            Dim rangeY As Integer = Math.Max(0, docH - view.Height)

            ' Horizontal
            If needH Then
                Me._HScrollBar.Minimum = 0
                Me._HScrollBar.LargeChange = Math.Max(10, view.Width)
                Me._HScrollBar.SmallChange = Math.Max(1, view.Width \ 10)
                ' A bar reaches at most Maximum - LargeChange + 1, so Maximum = range +
                ' LargeChange - 1 makes the reachable values 0..range; range 200 with LargeChange
                ' 300 gives Maximum 499.
                Me._HScrollBar.Maximum = rangeX + Math.Max(10, view.Width) - 1
                ' Pan -x corresponds to value x; the pan can lie outside the range, for example
                ' after centring or wheel zoom, so only the bar value is clamped and _pan is left
                ' unchanged.
                Dim val As Integer = CInt(Math.Round(-_pan.X))
                val = Me.ClampScrollValue(Me._HScrollBar, val)
                If Me._HScrollBar.Value <> val Then Me._HScrollBar.Value = val
            Else
                If Me._HScrollBar.Value <> 0 Then Me._HScrollBar.Value = 0
            End If

            ' Vertical
            If needV Then
                Me._VScrollBar.Minimum = 0
                Me._VScrollBar.LargeChange = Math.Max(10, view.Height)
                Me._VScrollBar.SmallChange = Math.Max(1, view.Height \ 10)
                Me._VScrollBar.Maximum = rangeY + Math.Max(10, view.Height) - 1
                Dim val As Integer = CInt(Math.Round(-_pan.Y))
                val = Me.ClampScrollValue(Me._VScrollBar, val)
                If Me._VScrollBar.Value <> val Then Me._VScrollBar.Value = val
            Else
                If Me._VScrollBar.Value <> 0 Then Me._VScrollBar.Value = 0
            End If

        Finally
            Me._syncScroll = False
        End Try
    End Sub

    Private Function ClampScrollValue(sb As ScrollBar, v As Integer) As Integer
        ' Highest value the user can reach, matching the Maximum formula in UpdateScrollBars; a
        ' bar shorter than LargeChange collapses to Minimum.
        Dim max As Integer = sb.Maximum - sb.LargeChange + 1
        If max < sb.Minimum Then max = sb.Minimum
        If v < sb.Minimum Then v = sb.Minimum
        If v > max Then v = max
        Return v
    End Function

    ''' <summary>
    ''' Sets the zoom and moves the pan so that the world point under screenPt stays under it.
    ''' </summary>
    Private Sub ZoomAt(screenPt As Point, newZoom As Single)
        ' The world point is captured before the zoom changes; the new pan solves screen = (world
        ' - bounds origin) * zoom + pan with the clamped _zoom, so cursor x 100, offset 50 and
        ' zoom 1.1 give pan x 45.
        Dim wp As PointF = ScreenToWorld(screenPt)
        Me.Zoom = newZoom
        Dim wb As RectangleF = GetGraphWorldBounds()
        If Not wb.IsEmpty Then wp = New PointF(wp.X - wb.Left, wp.Y - wb.Top)
        _pan = New PointF(screenPt.X - wp.X * _zoom, screenPt.Y - wp.Y * _zoom)
    End Sub

    ''' <summary>
    ''' Centres the graph on each axis where it fits into the viewport; elsewhere the pan is kept
    ''' inside the scrollable range.
    ''' </summary>
    Public Sub CenterGraphToViewport()
        Dim wb As RectangleF = GetGraphWorldBounds()
        If wb.IsEmpty OrElse _zoom <= 0 Then Exit Sub

        Dim view = GetViewportSize()
        Dim docW As Single = wb.Width * _zoom
        Dim docH As Single = wb.Height * _zoom
        ' Per axis: a scaled graph that fits is centred, so 248 in 400 gives 76; otherwise the pan
        ' is clamped to view - doc..0 so no gap appears past either edge. Bars are left to the
        ' callers.
        Dim x As Single = If(docW <= view.Width, (view.Width - docW) / 2, Math.Max(view.Width - docW, Math.Min(0, _pan.X)))
        Dim y As Single = If(docH <= view.Height, (view.Height - docH) / 2, Math.Max(view.Height - docH, Math.Min(0, _pan.Y)))
        _pan = New PointF(x, y)
        Invalidate()
    End Sub

    ''' <summary>
    ''' Zooms so that the whole graph, with FitPadding on each side, fills the viewport, and centres it.
    ''' </summary>
    Public Sub FitGraphToViewport()
        Dim wb As RectangleF = GetGraphWorldBounds()
        If wb.IsEmpty Then Exit Sub

        Dim view = GetViewportSize()
        Dim w As Single = Math.Max(1, view.Width - 2 * FitPadding)
        Dim h As Single = Math.Max(1, view.Height - 2 * FitPadding)
        ' The smaller ratio lets both axes fit and the Zoom setter clamps it; a 400x300 viewport
        ' leaves 360x260, and 124x124 bounds give min(2.90, 2.10) = 2.10.
        Me.Zoom = Math.Min(w / wb.Width, h / wb.Height)
        CenterGraphToViewport()
        UpdateScrollBars()
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        ' Resizing recentres a graph that fits, keeps a larger one within range, then recomputes
        ' the bars for the new size.
        Me.CenterGraphToViewport()
        Me.UpdateScrollBars()
    End Sub

#End Region

End Class

End Namespace
