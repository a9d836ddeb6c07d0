' Plays back a text file one character per timer tick in a dialog, counting certain characters as
' it goes. The constructor stores the path. The Load handler sets the title from a controller
' setting and calls InitTorteVan, which reads the whole file into xData and starts the timer. Each
' tick calls LoadTorteVan for the character at xValue and then advances xValue, until xValue
' equals the text length. LoadTorteVan updates the position and character labels and, depending on
' the character, either a colour or one of three counter groups shown in Label1 to Label3.
Imports System.IO

Public Class TorteVan_MG4E_Loader


#Region "Properties"
    Protected Controller As New Maintrance.Controllers.Controller
    Protected xFille As String
    Protected xData As String
    ''' <summary>
    ''' Index of the next character to show. It starts at 0 and is only advanced by the tick
    ''' handler, after LoadTorteVan has used it.
    ''' </summary>
    Protected xValue As Integer = 0
    ''' <summary>
    ''' Three counter groups, one per counted character class. xHitN counts every match, and the
    ''' BackN fields are the further digits shown to its left in LabelN.
    ''' </summary>
    Protected xHit1 As Integer
    Protected xHit1Back1 As Integer
    Protected xHit1Back2 As Integer
    Protected xHit1Back3 As Integer
    Protected xHit1Back4 As Integer
    Protected xHit1Back5 As Integer
    Protected xHit2 As Integer
    Protected xHit2Back1 As Integer
    Protected xHit2Back2 As Integer
    Protected xHit2Back3 As Integer
    Protected xHit3 As Integer
    Protected xHit2Back4 As Integer
    Protected xHit2Back5 As Integer
    Protected xHit3Back1 As Integer
    Protected xHit3Back2 As Integer
    Protected xHit3Back3 As Integer
    Protected xHit3Back4 As Integer
    Protected xHit3Back5 As Integer


#End Region

#Region "Events"


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closing with DialogResult OK lets a caller of ShowDialog tell acceptance apart from
        ' cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "Construktor"
    ''' <summary>
    ''' Only stores the path; the file is opened on Load, so a bad path surfaces there rather than
    ''' here.
    ''' </summary>
    Public Sub New(xFille As String)
        MyBase.New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Initialisierungen werden nach dem Aufruf InitializeComponent hinzugefügt.
        Me.xFille = xFille
    End Sub
#End Region

#Region "Vents"

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TorteVan_MG4E_Loader_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Controller.Setting("TorteVan_MG4E-Loader.Title")
        Call InitTorteVan()
    End Sub

#End Region

#Region "Procedures"

    Protected Sub InitTorteVan()
        ' The whole file is read before the timer starts, so the tick handler always finds xData
        ' set.
        Using xTexTStreamReader As StreamReader = New StreamReader(xFille)
            xData = xTexTStreamReader.ReadToEnd()
        End Using
        ' Starting only when the timer is off keeps a second call from restarting it.
        If LorsariaTimerOnMelmetec.Enabled = False Then
            LorsariaTimerOnMelmetec.Start()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub LorsariaTimerOnMelmetec_Tick(sender As System.Object, e As System.EventArgs) Handles LorsariaTimerOnMelmetec.Tick
        ' LoadTorteVan reads xData.Chars(xValue), so it may only run while xValue is below the
        ' length. An empty file stops the timer on the first tick without showing anything.
        If xData.Length = xValue Then
            LorsariaTimerOnMelmetec.Stop()
        Else
            Call LoadTorteVan()
            xValue += 1
        End If
    End Sub

    Protected Sub LoadTorteVan()
        ' Shows the zero-based position against the last index: for a 10-character file the first
        ' tick shows 0/9 and the last shows 9/9.
        Label5.Text = String.Format("{0}/{1}", CStr(xValue), CStr(xData.Length - 1))
        Label4.Text = String.Format("{0}", xData.Chars(xValue))
        Select Case xData.Chars(xValue)
            ' These letters turn the character label red, and only unmatched characters turn it
            ' black again. The counted cases leave the colour alone, so in "E@" the @ is still
            ' shown red.
            Case "E"c, "F"c, "I"c, "J"c, "N"c, "R"c
                Label4.ForeColor = Color.Red
            Case "@"c
                xHit1 += 1
                ' The first digit moves only on the tick where xHit1 is exactly 99. On any other
                ' tick the ElseIf chain is tested instead, bumping the first deeper counter whose
                ' predecessor stands at 9, or adding an address-space-full row to the list when
                ' the last one is at 9.
                If xHit1 = 99 Then
                    xHit1Back1 += 1
                ElseIf xHit1Back1 = 9 Then
                    xHit1Back2 += 1
                ElseIf xHit1Back2 = 9 Then
                    xHit1Back3 += 1
                ElseIf xHit1Back3 = 9 Then
                    xHit1Back4 += 1
                ElseIf xHit1Back4 = 9 Then
                    With ListView1.Items.Add(CStr(ListView1.Items.Count + 1))
                        .SubItems.Add("Adress Space Full")
                        .SubItems.Add("Auf den Haputinizialiserungstrigger sind keine Adressen mehr Frei!")
                    End With
                End If
                ' Prints the digits from the fifth deeper counter down to the first, then x and
                ' the raw count, e.g. 00000x5 after five @ characters.
                Label1.Text = String.Format("{0}{1}{2}{3}{4}x{5}", CStr(xHit1Back5), CStr(xHit1Back4), CStr(xHit1Back3), CStr(xHit1Back2), CStr(xHit1Back1), CStr(xHit1))
            Case "r"c
                xHit2 += 1
                ' Same cascade as for @, with one more digit before the list entry.
                If xHit2 = 99 Then
                    xHit2Back1 += 1
                ElseIf xHit2Back1 = 9 Then
                    xHit2Back2 += 1
                ElseIf xHit2Back2 = 9 Then
                    xHit2Back3 += 1
                ElseIf xHit2Back3 = 9 Then
                    xHit2Back4 += 1
                ElseIf xHit2Back4 = 9 Then
                    xHit2Back5 += 1

                ElseIf xHit2Back5 = 9 Then
                    With ListView1.Items.Add(CStr(ListView1.Items.Count + 1))
                        .SubItems.Add("Adress Space Full")
                        .SubItems.Add("Auf den Scheidtinizialiserungstrigger sind keine Adressen mehr Frei!")
                    End With
                End If
                Label2.Text = String.Format("{0}{1}{2}{3}{4}x{5}", CStr(xHit2Back5), CStr(xHit2Back4), CStr(xHit2Back3), CStr(xHit2Back2), CStr(xHit2Back1), CStr(xHit2))
            Case "A"c, "M"c, "a"c, "m"c
                xHit3 += 1
                ' Upper- and lower-case A and M share this group; the cascade matches the one for
                ' r.
                If xHit3 = 99 Then
                    xHit3Back1 += 1
                ElseIf xHit3Back1 = 9 Then
                    xHit3Back2 += 1
                ElseIf xHit3Back2 = 9 Then
                    xHit3Back3 += 1
                ElseIf xHit3Back3 = 9 Then
                    xHit3Back4 += 1

                ElseIf xHit3Back4 = 9 Then
                    xHit3Back5 += 1
                ElseIf xHit3Back5 = 9 Then
                    With ListView1.Items.Add(CStr(ListView1.Items.Count + 1))
                        .SubItems.Add("Adress Space Full")
                        .SubItems.Add("Auf den Reminizialiserungstrigger sind keine Adressen mehr Frei!")
                    End With
                End If
                Label3.Text = String.Format("{0}{1}{2}{3}{4}x{5}", CStr(xHit3Back5), CStr(xHit3Back4), CStr(xHit3Back3), CStr(xHit3Back2), CStr(xHit3Back1), CStr(xHit3))
            Case Else
                Label4.ForeColor = Color.Black
        End Select
    End Sub
#End Region

End Class
