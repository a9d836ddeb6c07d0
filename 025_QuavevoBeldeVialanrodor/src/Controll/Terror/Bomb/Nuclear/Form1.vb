' Turns typed console lines into calls on a K8055D.dll I/O board and runs a one-second countdown
' whose text drives output changes. RichTextBox1_KeyDown hands each Enter to NucelarBombControll,
' which matches every line of the box exactly. A matched line writes to ListBox1, sets or clears
' output channels, or, given a listed password in TextBox1, copies MaskedTextBox1's text into
' TimeSpim and starts Timer1. Timer1_Tick then calls NuclearBombCoundown, which takes a second off
' TimeSpim, shows it and lets Hook switch channels at fixed times. Timer2 and SoldabexRensatro1
' alternate odd and even channels, and Timer2 stops the countdown once TimeSpim reads "00:00:00".
Imports System.Runtime.InteropServices
Namespace Controll.Terror.Bomb.Nuclear
''' <summary>
''' Console form for the board. Each Enter runs every line of RichTextBox1 as a command. Timer1
''' drives the countdown shown in Label1. Timer2 and SoldabexRensatro1 drive light patterns on digital
''' outputs 1 to 8.
''' </summary>
Public Class Form1
#Region "Globale Deklaration"

    ''' <summary>
    ''' Countdown text. It is parsed with Date.Parse on every tick and written back as "HH:mm:ss",
    ''' the zero-padded 24-hour form that Hook and Timer2_Tick compare against.
    ''' </summary>
    Protected TimeSpim As String
    ''' <summary>
    ''' Gates NuclearBombCoundown. The password activations set it True, and in this class only
    ''' Timer2_Tick sets it back to False, once TimeSpim reaches "00:00:00".
    ''' </summary>
    Protected NuclearBombSbin As Boolean = False
    ''' <summary>
    ''' Read only by the "aktive" command, for the key "quavevo.user.secure.chk". The returned text
    ''' picks which password check runs, or none at all.
    ''' </summary>
    Protected _controller As New QuavevoController

    Protected globalSecunde As String
    Protected globalMinute As String
    Protected globalStunde As String

    ''' <summary>
    ''' Copied into GroupBox1.Visible after every processed line. The first Case sets it True and a
    ''' successful activation sets it False, so the group box shows only between those two.
    ''' </summary>
    Protected Buul As Boolean = False
    ''' <summary>
    ''' While True, "aktive" and "lo : ..." ignore further activation attempts. "dissalow" clears
    ''' it, and so does Timer2_Tick at zero.
    ''' </summary>
    Protected BombAktive As Boolean = False
    ''' <summary>
    ''' TextBox1's text must equal one entry exactly, including case. The "lo : ..." command
    ''' compares against its own array literal, not this list.
    ''' </summary>
    Protected passworts As New List(Of String) From {"<password-1>", "<password-2>", "<password-3>", "<password-4>"}

    ''' <summary>
    ''' Chooses which half "ansi : x" clears next: False clears channels 1, 3, 5 and 7, True clears
    ''' 2, 4, 6 and 8. "ansi : all" sets it back to False.
    ''' </summary>
    Private Pool As Boolean = False
    ''' <summary>
    ''' Timer2_Tick sets this to False just before testing it, so each tick takes the first branch
    ''' of both tests.
    ''' </summary>
    Private Bool As Boolean = False

    Protected Vhall As String

    ''' <summary>
    ''' Read only in Form1_Load, where it decides together with Me whether card addresses 1 to 3 are
    ''' opened as well.
    ''' </summary>
    Protected vLongDrive As Boolean = False
    ''' <summary>
    ''' Flips on each "ansi : all". Both branches of that command clear channels 1 to 8, so the flag
    ''' does not change which outputs go off.
    ''' </summary>
    Protected All As Boolean = False

    ''' <summary>
    ''' Starts True, so the first SoldabexRensatro1 tick lights the odd channels.
    ''' </summary>
    Protected Astatic_SoldabexRensatro1 As Boolean = True

#End Region
#Region "K8055DVB"

    ''' <summary>
    ''' Entry points of K8055D.dll, bound by name through Declare. Channel and counter numbers are
    ''' passed as plain integers, and card addresses go to OpenDevice. A missing DLL or entry point
    ''' shows up as an exception at the first call, and most callers here catch it and log the
    ''' message.
    ''' </summary>
    Private Declare Function OpenDevice Lib "K8055D.dll" Alias "OpenDevice" (ByVal CardAddress As Integer) As Integer
    Private Declare Sub CloseDevice Lib "K8055D.dll" Alias "CloseDevice" ()
    Private Declare Function ReadAnalogChannel Lib "K8055D.dll" Alias "ReadAnalogChannel" (ByVal Channel As Integer) As Integer
    Private Declare Sub ReadAllAnalog Lib "K8055D.dll" Alias "ReadAllAnalog" (ByRef Data1 As Integer, ByRef Data2 As Integer)
    Private Declare Sub OutputAnalogChannel Lib "K8055D.dll" Alias "OutputAnalogChannel" (ByVal Channel As Integer, ByVal Data As Integer)
    Private Declare Sub OutputAllAnalog Lib "K8055D.dll" Alias "OutputAllAnalog" (ByVal Data1 As Integer, ByVal Data2 As Integer)
    Private Declare Sub ClearAnalogChannel Lib "K8055D.dll" Alias "ClearAnalogChannel" (ByVal Channel As Integer)
    Private Declare Sub SetAllAnalog Lib "K8055D.dll" Alias "SetAllAnalog" ()
    Private Declare Sub ClearAllAnalog Lib "K8055D.dll" Alias "ClearAllAnalog" ()
    Private Declare Sub SetAnalogChannel Lib "K8055D.dll" Alias "SetAnalogChannel" (ByVal Channel As Integer)
    Private Declare Sub WriteAllDigital Lib "K8055D.dll" Alias "WriteAllDigital" (ByVal Data As Integer)
    Private Declare Sub ClearDigitalChannel Lib "K8055D.dll" Alias "ClearDigitalChannel" (ByVal Channel As Integer)
    Private Declare Sub ClearAllDigital Lib "K8055D.dll" Alias "ClearAllDigital" ()
    Private Declare Sub SetDigitalChannel Lib "K8055D.dll" Alias "SetDigitalChannel" (ByVal Channel As Integer)
    Private Declare Sub SetAllDigital Lib "K8055D.dll" Alias "SetAllDigital" ()
    Private Declare Function ReadDigitalChannel Lib "K8055D.dll" Alias "ReadDigitalChannel" (ByVal Channel As Integer) As Boolean
    Private Declare Function ReadAllDigital Lib "K8055D.dll" Alias "ReadAllDigital" () As Integer
    Private Declare Function ReadCounter Lib "K8055D.dll" Alias "ReadCounter" (ByVal CounterNr As Integer) As Integer
    Private Declare Sub ResetCounter Lib "K8055D.dll" Alias "ResetCounter" (ByVal CounterNr As Integer)
    Private Declare Sub SetCounterDebounceTime Lib "K8055D.dll" Alias "SetCounterDebounceTime" (ByVal CounterNr As Integer, ByVal DebounceTime As Integer)

#End Region

    ''' <summary>
    ''' Timer1 ticks once a second (Interval 1000 in the designer); every tick removes one second
    ''' from the countdown.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If False Then
            If BuildString(globalStunde, globalMinute, globalSecunde) = String.Empty Then
                Return
            Else
                Label1.Text = BuildString(globalStunde, globalMinute, globalSecunde)
            End If
        Else
            If True Then
                ' Runs on every tick, but it changes nothing until an activation has set
                ' NuclearBombSbin to True.
                NuclearBombCoundown()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Parses TimeSpim, subtracts one second, writes the result back and shows it in Label1, then
    ''' lets Hook act on the new value. For example, "00:00:05" becomes "00:00:04". Parse and Hook
    ''' failures are swallowed, so a MaskedTextBox1 entry that does not parse leaves TimeSpim and
    ''' Label1 unchanged while Timer1 keeps ticking.
    ''' </summary>
    Protected Sub NuclearBombCoundown()
#Region "AKTIVER MODUS"
        If NuclearBombSbin = True Then
            If False Then
                For x As Integer = 60 To 0 Step -1
                    Dim s As String = CStr(x)
                    globalStunde = s
                    For y As Integer = 60 To 0 Step -1
                        Dim m As String = CStr(y)
                        globalMinute = m
                        For i As Integer = 60 To 0 Step -1
                            Dim k As String = CStr(i)
                            globalSecunde = k
                        Next
                    Next
                Next
            Else
                If True Then
                    Try
                        Dim timeObj As Date
                        If False Then
                            timeObj = Date.Parse("60:60:60")
                        End If
                        If True Then
                            ' Date.Parse reads "HH:mm:ss" text as a time on today's date. An hour
                            ' of 24 or more, or a minute or second of 60 or more, throws, and the
                            ' outer Catch swallows it.
                            timeObj = Date.Parse(Me.TimeSpim)
                        End If
                        ' Only the time of day matters. From "00:00:00" the result is 23:59:59 on
                        ' the previous day, so the text wraps to "23:59:59" unless Timer2_Tick has
                        ' already stopped Timer1.
                        timeObj = timeObj.AddSeconds(-1)
                        ' In a custom format ":" is the culture's time separator. The string
                        ' compares in Hook and Timer2_Tick therefore match only where that
                        ' separator is a colon.
                        Me.TimeSpim = timeObj.ToString("HH:mm:ss")
                        Me.Label1.Text = Me.TimeSpim
                        Try
                            If True Then
                                ' Called after TimeSpim is updated, so Hook sees the value just
                                ' shown. A failure inside Hook is caught here and does not undo
                                ' the new time.
                                Hook()
                            End If
                        Catch
                        End Try
                    Catch
                        If False Then
                            Timer1.Stop()
                        Else
                            If True Then
                            End If
                        End If
                    Finally
                        If False Then
                            Timer1.Dispose()
                        End If
                    End Try
                End If
            End If
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Joins the three parts with colons and no padding, so "1", "5" and "9" give "1:5:9".
    ''' </summary>
    Protected Function BuildString(ByVal Stunde As String, ByVal Minute As String, ByVal Secunde As String) As String
        Dim ret As String = Stunde & ":" & Minute & ":" & Secunde
        If ret Is "00:00:00" Then
            Return String.Empty
        Else
            Return ret
        End If
    End Function

    Private Sub RichTextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        ' Only Enter triggers processing. Every other key leaves the typed text in the box.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            NucelarBombControll(True)
        Else
            Return
        End If
    End Sub


    ''' <summary>
    ''' Checks every line against one Select Case of exact, case-sensitive strings, so "aktive: 1"
    ''' without the space before the colon does nothing. An unknown line is ignored. Each line has
    ''' its own Try, so a failing command is logged and the next line still runs.
    ''' </summary>
    Protected Sub NucelarBombControll(ByVal IsAktive As Boolean)
        If IsAktive Then
            ' Lines returns an array of the box's text when the loop starts. Clearing RichTextBox1
            ' in the Finally after the first line therefore does not cut the remaining lines
            ' short.
            For Each sentence As String In RichTextBox1.Lines
                Try
                    If sentence IsNot String.Empty Then
                        Select Case sentence
                            Case "kill germany"
                                ListBox1.Items.Add("* -> BOMBE IST SCHARF ;-) : DONE")
                                ' Only records the state. The Finally below turns it into
                                ' GroupBox1 being shown.
                                Buul = True
                                If False Then
                                    NuclearBombCoundown()
                                End If

                            Case "aktive"
                                If BombAktive = False Then
                                    ' The returned text is compared as is, so any value other than
                                    ' the two accepted spellings or "null" skips activation
                                    ' without a message.
                                    Dim str_secure As String = _controller.Value("quavevo.user.secure.chk")
                                    ' The two accepted values differ only in letter case.
                                    If (str_secure = "<secure-check-value>") OrElse (str_secure = "<Secure-Check-Value>") Then
                                        If True Then
                                            ' Contains gives exactly one message per attempt,
                                            ' either DONE or PASSWORT FALSCH.
                                            If passworts.Contains(TextBox1.Text) Then
                                                ListBox1.Items.Add("* -> REAKTOR BOMBE AKTIVIERT : DONE")
                                                ' The masked text is copied raw. It is parsed only
                                                ' on Timer1's first tick, so a bad entry only shows
                                                ' up as a countdown that never moves.
                                                TimeSpim = Me.MaskedTextBox1.Text
                                                Timer1.Start()
                                                Buul = False
                                                BombAktive = True
                                                NuclearBombSbin = True
                                            Else
                                                ListBox1.Items.Add("* -> PASSWORT FALSCH :-(")
                                            End If
                                        End If
                                    ElseIf (str_secure = "null") Then
                                        ' This branch checks each entry in turn. With four entries
                                        ' and a match on the second, ListBox1 gets one DONE and
                                        ' three PASSWORT FALSCH lines.
                                        For Each s In passworts
                                            If TextBox1.Text = s Then
                                                ListBox1.Items.Add("* -> REAKTOR BOMBE AKTIVIERT : DONE")
                                                TimeSpim = Me.MaskedTextBox1.Text
                                                Timer1.Start()
                                                Buul = False
                                                BombAktive = True
                                                NuclearBombSbin = True
                                            Else
                                                ListBox1.Items.Add("* -> PASSWORT FALSCH :-(")
                                            End If
                                        Next
                                    End If
                                End If
                            ' Stops only Timer1. Timer2 and SoldabexRensatro1 keep running, and
                            ' NuclearBombSbin stays True.
                            Case "dissalow"
                                If BombAktive Then
                                    Timer1.Stop()
                                    BombAktive = False
                                    Dim handler As New VoidHandler(Sub() BombAktive = False)
                                    handler.Invoke()
                                End If
                            Case "target"
                                ListBox1.Items.Add("Germany {Deutschland}")
                            Case "xconnect"
                                Try
                                    ' Drives all eight digital outputs high. The box is cleared
                                    ' here and again in the outer Finally.
                                    SetAllDigital()
                                Catch ex As Exception
                                    ' The default file log writer is shared, so the lock keeps
                                    ' writes from different callers apart. The exception message
                                    ' is written under a fixed category string.
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                Finally
                                    RichTextBox1.Clear()
                                End Try
                            Case "hall -velvevia"
                                Try
                                    ' Outputs start from all-off. From its next tick, Timer2 sets
                                    ' channels 1, 3, 5 and 7 while Label1 is not "00:00:00".
                                    ClearAllDigital()
                                    Timer2.Start()
                                    Me.ListBox1.Items.Add("Quavevo Controller für Velvevia Hall simulation gestetet!")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                Finally
                                    RichTextBox1.Clear()
                                End Try
                            Case "dissown" 'ALLES DIGITAL UND ANALOG AUSSCHALTEN
                                Try
                                    ' Turns off every digital and analog output. Any failure here
                                    ' is dropped without a log entry, unlike the neighbouring
                                    ' commands.
                                    ClearAllDigital()
                                    ClearAllAnalog()
                                Catch ex As Exception
                                Finally
                                    RichTextBox1.Clear()
                                End Try
                            Case "cls", "CLS", "Cls", "cLS", "ClS", "cLs", "CLs"
                                ' Clears the output history as well as the input box.
                                ListBox1.Items.Clear()
                                RichTextBox1.Clear()
                            Case "aktive : 1"
                                Try
                                    ' Channels 1 to 8 match the eight digital outputs. The
                                    ' confirmation line is added only if the call returns without
                                    ' throwing.
                                    SetDigitalChannel(1)
                                    ListBox1.Items.Add("Quarter 1 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : 2"
                                Try
                                    SetDigitalChannel(2)
                                    ListBox1.Items.Add("Quarter 2 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : 3"
                                Try
                                    SetDigitalChannel(3)
                                    ListBox1.Items.Add("Quarter 3 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : 4"
                                Try
                                    SetDigitalChannel(4)
                                    ListBox1.Items.Add("Quarter 4 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : 5"
                                Try
                                    SetDigitalChannel(5)
                                    ListBox1.Items.Add("Quarter 5 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : 6"
                                Try
                                    SetDigitalChannel(6)
                                    ListBox1.Items.Add("Quarter 6 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : 7"
                                Try
                                    SetDigitalChannel(7)
                                    ListBox1.Items.Add("Quarter 7 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : 8"
                                Try
                                    SetDigitalChannel(8)
                                    ListBox1.Items.Add("Quarter 8 is Aktive")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 1"
                                Try
                                    ' Turns output 1 off. The message is added only if the call
                                    ' succeeds, and a failure is logged instead.
                                    ClearDigitalChannel(1)
                                    ListBox1.Items.Add("Quarter 1 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 2"
                                Try
                                    ClearDigitalChannel(2)
                                    ListBox1.Items.Add("Quarter 2 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 3"
                                Try
                                    ClearDigitalChannel(3)
                                    ListBox1.Items.Add("Quarter 3 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 4"
                                Try
                                    ClearDigitalChannel(4)
                                    ListBox1.Items.Add("Quarter 4 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 5"
                                Try
                                    ClearDigitalChannel(5)
                                    ListBox1.Items.Add("Quarter 5 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 6"
                                Try
                                    ClearDigitalChannel(6)
                                    ListBox1.Items.Add("Quarter 6 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 7"
                                Try
                                    ClearDigitalChannel(7)
                                    ListBox1.Items.Add("Quarter 7 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : 8"
                                Try
                                    ClearDigitalChannel(8)
                                    ListBox1.Items.Add("Quarter 8 was Therminatet")
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "aktive : anna-weber"
                                ListBox1.Items.Add("* -> System Aktiviert Anna Weber!")
                                ' The loop body acts only when i reaches 5000, so channels 1, 3, 5
                                ' and 7 are set once, after 5001 passes. No local Try guards this,
                                ' so a failure goes to the outer Catch and the completion line is
                                ' not added.
                                For i = 0 To 5000
                                    If i = 5000 Then
                                        SetDigitalChannel(1)
                                        SetDigitalChannel(3)
                                        SetDigitalChannel(5)
                                        SetDigitalChannel(7)
                                        ListBox1.Items.Add("* -> Anna Weber Aktiviert!")
                                    End If
                                Next
                            Case "aktive : lena-quavevo"
                                ListBox1.Items.Add("Lena Quavevo wird Aktiviert!")
                                ' Same delayed pattern for channels 2, 4, 6 and 8, and this
                                ' command adds no completion line.
                                For i = 0 To 5000
                                    If i = 5000 Then
                                        SetDigitalChannel(2)
                                        SetDigitalChannel(4)
                                        SetDigitalChannel(6)
                                        SetDigitalChannel(8)
                                    End If
                                Next
                            Case "drop : anna-weber"
                                Try
                                    ' Turns off the odd half only and leaves channels 2, 4, 6 and
                                    ' 8 as they were.
                                    ClearDigitalChannel(1)
                                    ClearDigitalChannel(3)
                                    ClearDigitalChannel(5)
                                    ClearDigitalChannel(7)
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "drop : lena-quavevo"
                                Try
                                    ' Turns off the even half only and leaves channels 1, 3, 5 and
                                    ' 7 as they were.
                                    ClearDigitalChannel(2)
                                    ClearDigitalChannel(4)
                                    ClearDigitalChannel(6)
                                    ClearDigitalChannel(8)
                                Catch ex As Exception
                                    SyncLock My.Application.Log.DefaultFileLogWriter
                                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                                    End SyncLock
                                End Try
                            Case "ansi : x"
                                ' Successive uses alternate: the first clears the odd channels,
                                ' the second the even ones, the third the odd ones again.
                                If Pool = False Then
                                    ClearDigitalChannel(1)
                                    ClearDigitalChannel(3)
                                    ClearDigitalChannel(5)
                                    ClearDigitalChannel(7)
                                    Pool = True
                                Else
                                    ClearDigitalChannel(2)
                                    ClearDigitalChannel(4)
                                    ClearDigitalChannel(6)
                                    ClearDigitalChannel(8)
                                    Pool = False
                                End If
                            Case "ansi : all"
                                Try
                                    If All = False Then
                                        ' Clears all eight outputs one by one and sets Pool to
                                        ' False, so the next "ansi : x" starts with the odd half.
                                        ClearDigitalChannel(1)
                                        ClearDigitalChannel(3)
                                        ClearDigitalChannel(5)
                                        ClearDigitalChannel(7)
                                        ClearDigitalChannel(2)
                                        ClearDigitalChannel(4)
                                        ClearDigitalChannel(6)
                                        ClearDigitalChannel(8)
                                        Pool = False
                                        All = True
                                    Else
                                        ClearDigitalChannel(1)
                                        ClearDigitalChannel(3)
                                        ClearDigitalChannel(5)
                                        ClearDigitalChannel(7)
                                        ClearDigitalChannel(2)
                                        ClearDigitalChannel(4)
                                        ClearDigitalChannel(6)
                                        ClearDigitalChannel(8)
                                        All = False
                                    End If
                                Finally
                                    Pool = Pool
                                End Try

                            ' Same password activation as "aktive", but without the _controller
                            ' check, and it also starts SoldabexRensatro1. A "PASSWORT FALSCH" line is
                            ' added for every listed entry the text does not match.
                            Case "lo : anna-weber"
                                ' Does nothing while a countdown is active, the same as "aktive".
                                If BombAktive = False Then
                                    ' With a match on the first of the four entries, ListBox1 gets
                                    ' DONE followed by three PASSWORT FALSCH lines.
                                    For Each s In New String() {"<password-1>", "<password-2>", "<password-3>", "<password-4>"}
                                        If TextBox1.Text = s Then
                                            ListBox1.Items.Add("* -> REAKTOR BOMBE AKTIVIERT : DONE")
                                            TimeSpim = Me.MaskedTextBox1.Text
                                            If True Then
                                                Timer1.Start()
                                            End If
                                            Buul = False
                                            BombAktive = True
                                            ' Only this command starts SoldabexRensatro1, and
                                            ' nothing in this class stops it.
                                            SoldabexRensatro1.Start()
                                            NuclearBombSbin = True
                                        Else
                                            ListBox1.Items.Add("* -> PASSWORT FALSCH :-(")
                                        End If
                                    Next
                                End If

                        End Select

                    Else
                        ' A blank line just clears the box, and the Finally clears it again.
                        RichTextBox1.Clear()
                        If False Then
                            Return
                        End If
                    End If
                Catch ex As Exception
                    ' Logs the failure of this one line and carries on with the next line.
                    SyncLock My.Application.Log.DefaultFileLogWriter
                        My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                    End SyncLock
                Finally
                    RichTextBox1.Clear()
                    ' Runs after every line, so the group box ends up matching Buul as it stands
                    ' after the last line.
                    GroupBox1.Visible = Buul
                End Try
                If IsAktive = False Then Exit For
            Next
        Else
            Return
        End If
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Any failure on load, such as a missing DLL, is skipped. Later board calls then throw and
        ' are logged by their callers.
        On Error Resume Next
        ' Address 0 is opened before any command can reach the board.
        OpenDevice(0)
        ' With vLongDrive False and Me never Nothing inside its own form, the Xor is False and
        ' only address 0 stays open.
        If vLongDrive Xor Me Is Nothing Then
            OpenDevice(1)
            OpenDevice(2)
            OpenDevice(3)
        End If
    End Sub

    ''' <summary>
    ''' Shows one of two light states depending on whether Label1 shows zero, then stops the
    ''' countdown once TimeSpim reaches "00:00:00".
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Label1 holds the same text NuclearBombCoundown writes to TimeSpim, so this compare
            ' follows the countdown.
            If Label1.Text = "00:00:00" Then
                Bool = False
                If Not Bool Then
                    ' At zero this turns every digital output off, including those Hook set on the
                    ' same value, before the Finally below stops the timers.
                    ClearAllDigital()
                    Bool = True
                Else
                    SetAllDigital()
                    Bool = False
                End If
            Else
                Bool = False
                If Not Bool Then
                    ' While the countdown is not at zero, each tick sets channels 1, 3, 5 and 7.
                    ' Channels 2, 4, 6 and 8 keep whatever state other commands gave them.
                    SetDigitalChannel(1)
                    SetDigitalChannel(3)
                    SetDigitalChannel(5)
                    SetDigitalChannel(7)
                    Bool = True
                Else
                    SetDigitalChannel(2)
                    SetDigitalChannel(4)
                    SetDigitalChannel(6)
                    SetDigitalChannel(8)
                    Bool = False
                End If
            End If
            SyncLock Me
                Try
                    Dim timeObj As Date
                    If False Then
                        timeObj = Date.Parse("60:60:60")
                    End If
                    ' Vhall is never set, so the step that counts it down stays off with its parse.
                    If False Then
                        timeObj = Date.Parse(Me.Vhall)
                        timeObj = timeObj.AddSeconds(-1)
                        Me.TimeSpim = timeObj.ToLongTimeString
                        Me.Label1.Text = Me.Vhall
                        Me.Label1.Text = Vhall
                        BombAktive = True
                    End If
                Catch ex As Exception
                    My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
                Finally
                    ' This is the only place the countdown is stopped. It needs TimeSpim to read
                    ' exactly "00:00:00", which happens when Timer1 reaches zero. At that point it
                    ' disarms, stops both timers and leaves outputs as Hook set them.
                    If Me.TimeSpim = "00:00:00" Then
                        ' Clearing BombAktive and NuclearBombSbin lets "aktive" or "lo : ..."
                        ' start a new countdown.
                        BombAktive = False
                        Timer1.Stop()
                        NuclearBombSbin = False
                        Timer2.Stop()
                    End If
                End Try
            End SyncLock
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Acts only when TimeSpim exactly equals one of three times. Each value comes up once per
    ''' countdown, so each action runs once. The channels set here are never cleared by Hook; only
    ''' other commands or timers turn them off. For example, "02:14:17" turns on outputs 8 and 4,
    ''' and "00:00:00" turns on all of them.
    ''' </summary>
    Protected Sub Hook()
        Select Case Me.TimeSpim
            Case "02:14:17"
                SetDigitalChannel(8)
                SetDigitalChannel(4)
            Case "00:00:00"
                SetAllDigital()
            Case "01:48:17"
                SetDigitalChannel(1)
                SetDigitalChannel(6)
        End Select
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Clears any selection at once, so the list cannot keep a selected entry.
        ListBox1.ClearSelected()
    End Sub

    ''' <summary>
    ''' Tries card addresses 0 to 3 in order and stops at the first one OpenDevice answers with 0 or
    ''' -2. For that card it writes "connected" to Target and returns 17; otherwise it returns Dez0
    ''' converted to Integer. Str puts a leading space before a positive number, so a card found at
    ''' address 1 shows "Card  1 connected" with two spaces.
    ''' </summary>
    Private Function card(ByVal Dez0 As Object, ByVal Target As Label) As Integer
        Dim Result As Integer

        Dim CardNumber As Integer = 0
        Dim CardAdd As Integer

        For i = CardNumber To 3 Step 1

            Result = i
            CardAdd = OpenDevice(Result)

            Select Case CardAdd
                Case -2, 0

                    Target.Text = "Card " + Str(Result) + " connected"
                    Dez0 = 17

                    Exit For
                Case -1

                    ' A -1 answer writes "not found" and goes on to the next address, so Target
                    ' ends up showing the last address tried.
                    Target.Text = "Card " + Str(Result) + " not found"

            End Select

        Next

        ' Only a non-negative answer enables Timer1. A -2 answer is reported as connected but
        ' leaves Timer1 as it was.
        If CardAdd >= 0 Then

            Timer1.Enabled = True

        End If

        Return Dez0
    End Function


    Private Sub piker_Tick(sender As System.Object, e As System.EventArgs) Handles piker.Tick

    End Sub


    ''' <summary>
    ''' Each tick turns one half of the outputs on and the other off: the first tick lights 1, 3, 5
    ''' and 7, the second lights 2, 4, 6 and 8, and so on. It runs independently of the countdown.
    ''' </summary>
    Private Sub SoldabexRensatro1_Tick(sender As System.Object, e As System.EventArgs) Handles SoldabexRensatro1.Tick
        Try
            ' The flag flips at the end of each branch, so the next tick takes the other branch.
            If Astatic_SoldabexRensatro1 Then
                SetDigitalChannel(1)
                SetDigitalChannel(3)
                SetDigitalChannel(5)
                SetDigitalChannel(7)
                ClearDigitalChannel(2)
                ClearDigitalChannel(4)
                ClearDigitalChannel(6)
                ClearDigitalChannel(8)
                Astatic_SoldabexRensatro1 = False
            Else
                SetDigitalChannel(2)
                SetDigitalChannel(4)
                SetDigitalChannel(6)
                SetDigitalChannel(8)
                ClearDigitalChannel(1)
                ClearDigitalChannel(3)
                ClearDigitalChannel(5)
                ClearDigitalChannel(7)
                Astatic_SoldabexRensatro1 = True
            End If
        Catch ex As Exception
            SyncLock My.Application.Log.DefaultFileLogWriter
                My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "LENA-QUAVEVO")
            End SyncLock
        Finally
            If False Then NucelarBombControll(True)
        End Try
    End Sub
End Class
End Namespace
