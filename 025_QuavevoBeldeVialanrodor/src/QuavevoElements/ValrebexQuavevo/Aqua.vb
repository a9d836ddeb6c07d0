' A form that shows a bitmap held by a FensterF instance. A 100 ms timer calls Verwaschen on that
' object and invalidates the form. The Paint handler then draws the object's bitmap into its
' bounds.
Namespace QuavevoElements.ValrebexQuavevo
Public Class Aqua
    ''' <summary>
    ''' Field initializers run before the constructor body, so Width and Height are the size the
    ''' form has at that point.
    ''' </summary>
    Private Wasser As New Global.Quavevo.BeldeVia.lanrodor.QuavevoAppwork.ValrebexQuavevo.FensterF(Me.Width, Me.Height, System.Drawing.Color.Black)

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Double buffering avoids flicker from the repaint that follows each tick.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        AddHandler tm.Tick, AddressOf Timer1_Tick
        tm.Interval = 100
        tm.Start()

    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles MyBase.Paint
        e.Graphics.DrawImage(Wasser._bitmap, Wasser.Bounds)

    End Sub

    Private tm As New Timer()

    Private Sub Timer1_Tick()
        Wasser.Verwaschen(100, 100, 300, 300)
        Me.Invalidate()
    End Sub

    Private Sub Aqua_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Aqua_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The timer is stopped before it is disposed, so no further ticks touch the closed form.
        tm.Stop()
        tm.Dispose()
    End Sub
End Class
End Namespace
