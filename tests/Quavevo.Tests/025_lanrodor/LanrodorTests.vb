Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports Quavevo.BeldeVia.lanrodor.Controll.Terror.Bomb.Nuclear
Imports Quavevo.BeldeVia.lanrodor.QuavevoAppwork.QuavevoDrivers
Imports Quavevo.BeldeVia.lanrodor.QuavevoAppwork.ValrebexQuavevo
Imports Quavevo.BeldeVia.lanrodor.QuavevoAppwork.Xcoode.Transcoder
Imports Quavevo.BeldeVia.lanrodor.QuavevoElements.ValrebexQuavevo

Public Class LanrodorTests
    ''' <summary>Form1 with its countdown reachable; commands go in through the keyboard.</summary>
    Private Class Board
        Inherits Form1

        Public Function Type(ParamArray lines As String()) As String()
            Dim input = DirectCast(Controls.Find("RichTextBox1", True)(0), RichTextBox)
            input.Lines = lines
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(input, {New KeyEventArgs(Keys.Enter)})
            Return DirectCast(Controls.Find("ListBox1", True)(0), ListBox).Items.Cast(Of String).ToArray()
        End Function

        Public Function Countdown(time As String) As String
            TimeSpim = time
            NuclearBombSbin = True
            NuclearBombCoundown()
            Return TimeSpim
        End Function

        Public ReadOnly Property Running As Boolean
            Get
                Return NuclearBombSbin
            End Get
        End Property
    End Class

    Private Shared Sub Pump(ms As Integer)
        Dim watch = Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private Shared Sub InUsCulture(test As Action)
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            test()
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ' Console commands switch the card's digital outputs (K8055 stand-in).
    <Fact>
    Public Sub BoardCommandsSwitchTheOutputs()
        Using f As New Board
            f.Show()
            Application.DoEvents()
            Dim log = f.Type("dissown", "aktive : anna-weber", "drop : 3", "aktive : 2")
            Assert.Equal(1 + 2 + 16 + 64, K8055.ReadAllDigital())
            Assert.Contains("Quarter 2 is Aktive", log)
        End Using
    End Sub

    ' Without quavevo.user.secure.chk in the configuration "aktive" arms nothing, whatever the password.
    <Fact>
    Public Sub AktiveWithoutSecureValueDoesNothing()
        Using f As New Board
            f.Show()
            f.Type("kill germany")
            DirectCast(f.Controls.Find("TextBox1", True)(0), TextBox).Text = "<password-1>"
            Dim log = f.Type("aktive")
            Assert.DoesNotContain("* -> REAKTOR BOMBE AKTIVIERT : DONE", log)
            Assert.False(f.Running)
            Assert.True(f.Controls.Find("GroupBox1", True)(0).Visible)
        End Using
    End Sub

    ' The countdown keeps "HH:mm:ss" in any culture, so the hooks fire at their times.
    <Fact>
    Public Sub CountdownHookSwitchesChannelsAtItsTime()
        InUsCulture(Sub()
                        Using f As New Board
                            f.Show()
                            f.Type("dissown")
                            Assert.Equal("02:14:17", f.Countdown("02:14:18"))
                            Assert.Equal(8 + 128, K8055.ReadAllDigital())
                        End Using
                    End Sub)
    End Sub

    ' With the hall pattern running, the countdown is stopped when it reaches zero.
    <Fact>
    Public Sub HallTimerStopsTheCountdownAtZero()
        InUsCulture(Sub()
                        Using f As New Board
                            f.Show()
                            f.Type("hall -velvevia")
                            Assert.Equal("00:00:00", f.Countdown("00:00:01"))
                            Assert.Equal(255, K8055.ReadAllDigital())
                            Pump(400)
                            Assert.False(f.Running)
                        End Using
                    End Sub)
    End Sub

    ' The water window paints its FensterF from the start and washes it on its timer.
    <Fact>
    Public Sub AquaShowsTheWaterEffect()
        Dim errors As New List(Of Exception)
        Dim handler As ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, handler
        Try
            Using f As New Aqua
                f.Show()
                Pump(400)
            End Using
        Finally
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.Empty(errors)
    End Sub

    <Fact>
    Public Sub VerwaschenChangesOnlyTheGivenArea()
        Dim water As New FensterF(20, 20, Color.Black)
        For i = 1 To 3
            water.Verwaschen(10, 10, 10, 10)
        Next
        Assert.NotEqual(Color.Black.ToArgb(), water._bitmap.GetPixel(15, 15).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), water._bitmap.GetPixel(5, 5).ToArgb())
    End Sub

    ' Exec_Run opens the update window inside the main window.
    <Fact>
    Public Sub UpdateOpensInsideItsContainForm()
        Using main As New Form With {.IsMdiContainer = True}
            main.Show()
            Dim update As New QuavevoUpdate With {.ContainForm = main}
            update.exec_Run()
            Assert.IsType(Of QuavevoUpdate)(main.MdiChildren.Single())
        End Using
    End Sub

    ' Letters become two-digit codes joined by "-".
    <Fact>
    Public Sub TranscoodeMapsAWord()
        Assert.Equal("26-01-29", New InvokeTranscoode().Transcoode("zaü"))
    End Sub

    <Fact>
    Public Sub TranscoodeOfNothingIsEmpty()
        Assert.Equal("", New InvokeTranscoode().Transcoode(""))
    End Sub
End Class
