''' <summary>
''' Dialog whose worker thread counts through long loops, printing each number and raising events
''' that write it to the log.
''' </summary>
Public Class HeadMime
    Private t As System.Threading.Thread
    Private manager_threadh As System.Threading.Thread
    Protected vHall As Integer
    ''' <summary>
    ''' Matches Proxy's signature so ListBox1 can marshal Proxy onto the UI thread.
    ''' </summary>
    Public Delegate Sub InvorkeDelegator(ByVal Ref As String)
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim ManagerThreadh As Boolean = False
        If ManagerThreadh = True Then
            Me.manager_threadh = New System.Threading.Thread(AddressOf ThreadhManager)
            With Me.manager_threadh
                .IsBackground = True
                .Priority = Threading.ThreadPriority.Highest
                .Name = "Threadh Verwaltung"
                .Start()
            End With
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ManagerThreadh = True
            If ManagerThreadh = True Then
                Me.Close()
            End If
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Starts Pum on another thread; both threads are background threads, so the process can exit
    ''' without waiting for the loops.
    ''' </summary>
    Protected Sub ThreadhManager()
        Me.t = New System.Threading.Thread(AddressOf Pum)
        Dim Collection As New System.Collections.Generic.List(Of System.Threading.Thread)
        Collection.Add(t)
        For Each Treadh As System.Threading.Thread In Collection
            Me.vHall = 1
            Treadh.IsBackground = True
            ' vHall is set to 1 on every pass, so the name is always "Punisher Threadh1".
            Treadh.Name = "Punisher Threadh" & vHall
            Treadh.Priority = Threading.ThreadPriority.Highest
            Treadh.Start()
            SyncLock Me
                Dim tName As String = Treadh.Name
                Dim tb As Boolean = Me.ListBox1.BeginInvoke(New InvorkeDelegator(AddressOf Proxy)).IsCompleted

                If tb = True Then
                    My.Application.Log.DefaultFileLogWriter.WriteLine("Second System Level Punisher was Complete Invorket", "INVORKE")
                End If
            End SyncLock
        Next
    End Sub

    ''' <summary>
    ''' These events are raised on the worker thread, so their handlers run there and must not touch
    ''' controls directly.
    ''' </summary>
    Event MiniPromming(ByVal Value As Integer)
    Protected Sub Pum()

        Dim Xskrll As Integer = 0
        Dim [Class] As Integer
        ' Bounds are inclusive: 50001 outer passes, and only the first 50 (0 to 49) run the inner
        ' 5000001 steps.
        For Xskrll = 0 To 50000
            If Xskrll < 50 Then
                For [Class] = 0 To 5000000
                    Console.ForegroundColor = ConsoleColor.Red
                    Console.WriteLine([Class].ToString)
                    RaiseEvent MiniRomming([Class])

                Next
            End If
            Console.WriteLine(Xskrll.ToString)
            RaiseEvent ZetroxPunish(Xskrll)
        Next

        For Xskrll = 0 To 52785478
            Console.WriteLine(Xskrll)
            RaiseEvent MiniPromming(Xskrll)
        Next
    End Sub

    Event MiniRomming(ByVal Value As Integer)
    Event ZetroxPunish(ByVal PunisherLevel As Integer)
    ''' <summary>
    ''' Must run on the UI thread. Nothing is skipped like an empty string, since VB's = treats
    ''' Nothing as empty.
    ''' </summary>
    Protected Sub Proxy(ByVal Ref As String)
        If Ref = String.Empty Then
        Else
            Me.ListBox1.Items.Add(Ref)
        End If
    End Sub

    Private Sub HeadMime_MiniPromming(ByVal Value As Integer) Handles Me.MiniPromming
        ' Serializes worker-thread writes to the shared log writer. A Value of 42 is logged as
        ' "[00000000x42]".
        SyncLock My.Application.Log.DefaultFileLogWriter
            My.Application.Log.DefaultFileLogWriter.WriteLine("[00000000x" & Value & "]", "FREAZER-HALT")
        End SyncLock
    End Sub


    Private Sub HeadMime_MiniRomming(ByVal Value As Integer) Handles Me.MiniRomming
        SyncLock My.Application.Log.DefaultFileLogWriter
            My.Application.Log.DefaultFileLogWriter.WriteLine("[00000000x" & Value & "]", "LAND")
        End SyncLock
    End Sub

    Private Sub HeadMime_ZetroxPunish(ByVal PunisherLevel As Integer) Handles Me.ZetroxPunish
        Const BlowController As Boolean = False
        If BlowController = True Then
            Dim content As Net.Mime.ContentDisposition = New Net.Mime.ContentDisposition
        Else
            My.Application.Log.DefaultFileLogWriter.WriteLine("[00000000x" & PunisherLevel & "]", "SCANN")
        End If
    End Sub
End Class
