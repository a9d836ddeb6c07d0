' Plays a sound resource on load, then animates a scrolling sine trace in a picture box over a
' green grid. Each timer tick advances a phase, picks a random amplitude and paints one new pixel
' at the bitmap's right edge after shifting the previous frame one pixel left. Kill(True) instead
' starts the Peik thread, which runs Snaga, then Pilatch, which runs the Task and plays the sound.
Imports System.Threading

Namespace GUI.Forms
Public Class Form2

    Private pnt As Point
    ''' <summary>
    ''' Phase in radians, raised by 0.04 per tick.
    ''' </summary>
    Private sin As Decimal
    Private b As Bitmap

    Private g As Graphics
    Private oldb As Bitmap

#Region " netfx18 Tasking "
    Private spalten As Integer = 2
    Private reihen As Integer = 2

    ''' <summary>
    ''' A Thread and a Task can each be started once, so Kill(True) works once per form instance.
    ''' </summary>
    Protected Peik As New Thread(AddressOf Snaga)
    Protected Task As New Threading.Tasks.Task(AddressOf Sbore)

#End Region


    ''' <summary>
    ''' Random.Next excludes its upper bound, so amplitude is 0 to 399.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim r As New Random
        DrawSinus(r.Next(0, 400))
    End Sub

    ' c/p code sinus ;-) - pixelweise Sinus malen
    Public Sub DrawSinus(ByVal value As Integer)
        sin += 0.04
        ' With Height 300, amplitude 100 and phase 0.04: 150 + sin(0.04)*100 ≈ 154.
        Me.DrawNext(Me.Height / 2 + Math.Sin(sin) * value)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' WaitToComplete blocks the UI thread until the sound ends, so the bitmap is created only
        ' afterwards.
        Kill(False)
        Frontet()
    End Sub

    ' Legt das Bild an, auf das der Timer zeichnet.
    Private Sub Frontet()
        b = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        g = Graphics.FromImage(b)
    End Sub


    Public Sub DrawNext(ByVal h As Integer)

        If oldb IsNot Nothing Then oldb.Dispose()
        ' Snapshot of the last frame; the earlier snapshot is disposed first.
        oldb = b.Clone

        g.Clear(Color.Black)

        ' Redrawing the snapshot one pixel left makes the trace scroll.
        g.DrawImage(oldb, -1, 0)

        g.FillRectangle(Brushes.Red, New Rectangle(PictureBox1.Width - 1, h, 1, 1))
        g.FillRectangle(Brushes.Blue, New Rectangle(PictureBox1.Width + 1, h, 1, 1))

        PictureBox1.Image = b

    End Sub

    Public Sub DrawLines(ByVal g As Graphics)
        ' Grid
        Dim cellWidth As Double = Me.ClientSize.Width / spalten - 1 / spalten
        Dim cellHeight As Double = Me.ClientSize.Height / reihen - 1 / reihen
        ' X(Y) Achsenbeschriftungen
        For i As Integer = 1 To reihen
            g.DrawLine(Pens.Green, 1, CSng(i * cellHeight), Me.Width, CSng(i * cellHeight))
        Next
        For i As Integer = 1 To spalten
            g.DrawLine(Pens.GreenYellow, CSng(i * cellWidth), 1, CSng(i * cellWidth), Me.Height)
        Next
    End Sub
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.Clear(Color.Black)
        DrawLines(e.Graphics)
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The grid depends on client size, so it must be redrawn.
        Me.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        DrawLines(e.Graphics)
    End Sub

    Protected Sub Snaga()
        Dim MercyUs As New Delegations.SnagaDelegation(AddressOf Pilatch)

        ' Invoke runs Pilatch on the current thread.
        MercyUs.Invoke()
    End Sub

    Protected Sub Kill(ByVal TwinPeaks As Boolean)
        If TwinPeaks = True Then
            With Peik
                .Name = "Windows Cracker Music Threah"
                .IsBackground = True
                .Priority = ThreadPriority.Highest
                .Start()
            End With
        Else
            My.Computer.Audio.Play(My.Resources.plural, AudioPlayMode.WaitToComplete)
        End If

    End Sub

    Protected Sub Pilatch()

        ' Runs the Task on this thread before the sound starts.
        Task.RunSynchronously()

        My.Computer.Audio.Play(My.Resources.plural, AudioPlayMode.WaitToComplete)
    End Sub

    Protected Sub Sbore()

    End Sub

End Class
End Namespace
