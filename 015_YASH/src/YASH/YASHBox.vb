' Wraps a RichTextBox in a user control that colours its text by regular expressions and paints
' line numbers in a gradient strip beside it. Each text change runs syx, which recolours the whole
' text while window updates are locked, and then Zeichnescrolled redraws the number strip.
' Scrolling, Enter, moving, painting and resizing also redraw the strip. Colour and word settings
' are public fields with property wrappers and are read on the next text change. The changed field
' keeps syx from starting again from TextChanged events raised while it is still working.
Option Explicit
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Drawing.Drawing2D 'Für den VB Curser

Namespace YASH
<Drawing.ToolboxBitmap(GetType(YASHBox), "YASHBox1.BMP")> _
Public Class YASHBox
    ''' <summary>
    ''' Is 1 while syx runs and 0 otherwise. TextChanged only highlights while it is 0.
    ''' </summary>
    Dim changed As Integer = 0
    Public _IntegerColor As Color = Color.Aqua
    ''' <summary>
    ''' Goes into syx's string pattern unescaped, both as a delimiter and inside a character class.
    ''' </summary>
    Public _HiglightString As String = """"
    Public _StringColor As Color = Color.DarkRed
    Public _CountEnabled As Boolean = True
    Public _HighlightEnabled As Boolean = True
    Public _CountAlign As LeftRightAlignment = LeftRightAlignment.Left
    Public _CountBackColor As Color = Color.White
    Public _CountFontColor As Brush = Brushes.Blue
    ''' <summary>
    ''' Is Nothing until set. UBound then throws inside syx, and the catch there skips the keyword
    ''' pass.
    ''' </summary>
    Public _KeyWords() As String
    Public _KeyColor As Color = Color.Blue
    Public _KeyWords2() As String
    Public _KeyColor2 As Color
    Public _Comment As String = "'"
    Public _CommentColor As Color = Color.Green
    Public _CountForeColor As Color = Color.Gray
    Public _DefineString As String = ""
    ''' <summary>
    ''' Field initialisers run in order, so this copies the starting KeyColor. Later changes to
    ''' KeyColor do not reach it.
    ''' </summary>
    Public _DefineColor As Color = _KeyColor
    ''' <summary>
    ''' Width in pixels kept free beside the text box for the numbers. Zeichnescrolled sets it to
    ''' 20, or to 27 once three-digit numbers are needed.
    ''' </summary>
    Dim AbstandBreite As Integer = 20
    ''' <summary>
    ''' Called with nBar 1 (the vertical bar) to read how far the text box has scrolled.
    ''' </summary>
    Private Declare Function GetScrollPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nBar As Integer) As Integer
    ''' <summary>
    ''' A window handle stops that window's drawing while syx selects and recolours. IntPtr.Zero
    ''' lets it draw again.
    ''' </summary>
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWnd As IntPtr) As Boolean
    Public Sub New()

        '    'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungscode nach dem Aufruf von InitializeComponent() hinzu.

    End Sub

    ''' <summary>
    ''' Leaves AbstandBreite pixels for the number strip only when counting is on.
    ''' </summary>
    Private Sub _ControlYASHBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.CountEnabled Then
            Me.RichTextBox1.Width = Me.Width - Me.AbstandBreite
        Else
            Me.RichTextBox1.Width = Me.Width
        End If
    End Sub
    Private Sub _ControlYASHBox_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        Call Zeichnescrolled(False)
    End Sub

    Private Sub _ControlYASHBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Call Zeichnescrolled(False)
    End Sub
    ''' <summary>
    ''' Clears the control and redraws the strip and the visible line numbers from the scroll
    ''' position. With x True, numbering starts one line lower.
    ''' </summary>
    Sub Zeichnescrolled(Optional ByVal x As Boolean = False)
        'Man hat ja auch immer Pech, wieso reagieren die Events beim Scrollen nicht?
        If Not Me._CountEnabled Then
            Exit Sub
        End If
        Dim Position As Integer
        Dim AlteBreite, Z, Y As Integer
        Dim ZeilenZahl As Integer
        Dim Zeile As String
        Dim g As Graphics = Me.CreateGraphics

        g.Clear(Me.BackColor)
        Position = GetScrollPos(Me.RichTextBox1.Handle, 1)
        ' Estimates the first visible line as scroll position divided by a row height of DpiX/7.4,
        ' rounded to Integer. At 96 dpi the row is about 12.97 px, so position 130 gives Z = 10
        ' and the first number drawn is 11.
        Z = Position / (g.DpiX / 7.4) 'Guckt wie weit gescrolled wurde und wie hoch die Zeichensätze sind 7.4 (Effect)
        ZeilenZahl = 0
        Y = 1
        ' Y starts at 1 and is raised before each check, so ZeilenZahl ends as one past the number
        ' of the last non-empty line. Lines "a", "", "b" give 4, and 1 to 3 are drawn. Empty text
        ' gives 0, nothing is drawn, and trailing empty lines stay unnumbered.
        For Each Zeile In Me.RichTextBox1.Lines
            Y = Y + 1
            If Not Zeile = "" Then
                ZeilenZahl = Y
            End If
        Next
        AlteBreite = Me.AbstandBreite
        ' Widens the strip once the last non-empty line number reaches 99, so three-digit numbers
        ' fit.
        If ZeilenZahl >= 100 Then   'Optimiert die Breite für die größeren Zahlen (Je nach Größe)
            Me.AbstandBreite = 27
        Else
            Me.AbstandBreite = 20
        End If
        Call ZeichneRec(Me._CountAlign)
        If x = True Then 'Wen in einer neu Zeile ein Return hingufügt wird, schaut so aus dass nur meine Zahl noch nicht hinzu gezeichnet wurde
            Z = Z + 1
        End If
        ' Resizes the text box only when the strip width actually changed.
        If Not AlteBreite = Me.AbstandBreite Then
            If Me.CountEnabled Then
                Me.RichTextBox1.Width = Me.Width - Me.AbstandBreite
            Else
                Me.RichTextBox1.Width = Me.Width
            End If
        End If
        Dim Schrift As New Font("Courier New", Me.RichTextBox1.Font.Size - 2, FontStyle.Bold)
        If Me._CountAlign = LeftRightAlignment.Left Then
            ' Steps down the control one estimated row at a time and stops at the bottom edge or
            ' the last numbered line, whichever comes first.
            For i As Double = 2 To Me.Height Step g.DpiX / 7.4 'Zählt aufwerts bis ende der Position
                Z = Z + 1
                If Z >= ZeilenZahl Then 'Oder die Letzte Zeile erreicht ist
                    Exit For 'Keine Lust
                End If
                ' Shifts shorter numbers to the right so the digits line up. With a 20 px strip, 9
                ' is drawn at x = 9, 10 at x = 3, and 100 or more at x = 3.
                If Z < 10 Then
                    g.DrawString(Z.ToString, Schrift, Me._CountFontColor, Me.AbstandBreite - 11, i)
                ElseIf Z < 100 Then 'Breite optimiert für die Zahlen rechts

                    g.DrawString(Z.ToString, Schrift, Me._CountFontColor, Me.AbstandBreite - 17, i)
                Else
                    g.DrawString(Z.ToString, Schrift, Me._CountFontColor, 3, i)
                End If
            Next
        ElseIf Me._CountAlign = LeftRightAlignment.Right Then  'Das gleiche nochmal aber auf der anderen Seite
            ' Mirrors the left-hand loop, offset by the text box width so the numbers sit right of
            ' the text.
            For i As Double = 2 To Me.Height Step g.DpiX / 7.4 'Zählt aufwerts bis ende der Position
                Z = Z + 1
                If Z >= ZeilenZahl Then 'Keine Lust
                    Exit For 'Oder die Letzte Zeile erreicht ist
                End If
                If Z < 10 Then

                    g.DrawString(Z.ToString, Schrift, Me._CountFontColor, Me.RichTextBox1.Width + Me.AbstandBreite - 11, i)
                ElseIf Z < 100 Then
                    g.DrawString(Z.ToString, Schrift, Me._CountFontColor, Me.RichTextBox1.Width + Me.AbstandBreite - 17, i)
                Else
                    g.DrawString(Z.ToString, Schrift, Me._CountFontColor, Me.RichTextBox1.Width + 3, i)
                End If
            Next
        End If
        Schrift.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Docks the text box to the far side, then fills the remaining strip with a horizontal
    ''' gradient and draws a gray border. CountForeColor is at the outer edge and CountBackColor
    ''' next to the text.
    ''' </summary>
    Private Sub ZeichneRec(ByVal Alignment As LeftRightAlignment)
        Dim g As Graphics = Me.CreateGraphics

        If Alignment = LeftRightAlignment.Left Then
            Me.RichTextBox1.Dock = DockStyle.Right
            Dim Rec As New Rectangle(0, 0, Me.Width - Me.RichTextBox1.Width, Me.Height)
            Dim Pinsel As New LinearGradientBrush(Rec, Me._CountForeColor, Me._CountBackColor, LinearGradientMode.Horizontal)
            g.FillRectangle(Pinsel, New Rectangle(0, 0, Me.Width - Me.RichTextBox1.Width, Me.Height))
            g.DrawRectangle(Pens.Gray, New Rectangle(0, 0, Me.Width - Me.RichTextBox1.Width, Me.Height))
            Pinsel.Dispose()
        Else
            Me.RichTextBox1.Dock = DockStyle.Left
            Dim Rec As New Rectangle(Me.RichTextBox1.Width, 0, Me.Width - Me.RichTextBox1.Width, Me.Height)
            Dim Pinsel As New LinearGradientBrush(Rec, Me._CountBackColor, Me._CountForeColor, LinearGradientMode.Horizontal)
            g.FillRectangle(Pinsel, New Rectangle(Me.RichTextBox1.Width, 0, Me.Width - Me.RichTextBox1.Width, Me.Height))
            g.DrawRectangle(Pens.Gray, New Rectangle(Me.RichTextBox1.Width, 0, Me.Width - Me.RichTextBox1.Width, Me.Height))
            Pinsel.Dispose()
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Enter is handled before the new line exists in Lines, so Zeichnescrolled(True) starts
    ''' numbering one lower.
    ''' </summary>
    Private Sub RichTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown 'Return event für die Zahlen
        If e.KeyCode = Keys.Enter Then
            Call Zeichnescrolled(True)
        End If
    End Sub

    ''' <summary>
    ''' Highlighting comes before the redraw so the strip is painted after syx has finished
    ''' recolouring.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        'Syntax highlithen
        If changed = 0 And Me._HighlightEnabled Then 'changed dient dazu alles nur Rekursiv auszuführen also statt Then nur einmal
            syx(Me._KeyWords, Me._KeyColor, Me._KeyWords2, Me._KeyColor2, Me._Comment, Me._CommentColor, Me._HiglightString, Me._StringColor, Me._IntegerColor, Me._DefineString, Me._DefineColor)
        End If
        Call Zeichnescrolled()
    End Sub

    Private Sub _RichTextBox1_VScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.VScroll

        Call Zeichnescrolled()
    End Sub

    ''' <summary>
    ''' Recolours the whole text in passes: keywords, second keywords, defined names, strings,
    ''' numbers, then comments. A later pass overwrites an earlier one where they overlap. Every
    ''' pass matches against the lower-cased text, so matching ignores case and match indices still
    ''' point into the original text. After each coloured match, the caret goes back to Position and
    ''' its colour is reset to black, so newly typed text starts black.
    ''' </summary>
    Private Sub syx(ByVal Keywords As Array, ByVal KeyWordsColor As Color, ByVal KeyWords2 As Array, ByVal KeyWords2Color As Color, ByVal Comment As String, ByVal CommentColor As Color, ByVal Hauptstring As String, ByVal StringColor As Color, ByVal IntegerColor As Color, ByVal Defines As String, ByVal DefineColor As Color) 'Eingabe Keywords, Color, Kommentar
        ''This thing rocks, rockzzzz
        Dim zeile As String
        Dim Zeilennummer As Integer
        Dim Position As Integer
        LockWindowUpdate(Me.RichTextBox1.Handle)
        changed = 1

        'Es wird alles schwarz eingefärbt
        Me.RichTextBox1.HideSelection = True
        ' Reads the caret's line first, because the selections below move the caret.
        Dim Anfang2 As Integer = Me.RichTextBox1.GetFirstCharIndexOfCurrentLine() 'Wenn ei zeilencommand <> 0 get nicht aber ist auch nicht wichtig hier
        Dim Len As Integer = 0
        ' If reading the line fails, Position stays 0 and the caret ends at the start of the text.
        Try
            Zeilennummer = Me.RichTextBox1.GetLineFromCharIndex(Anfang2)
            zeile = Me.RichTextBox1.Lines(Zeilennummer)
            Position = Me.RichTextBox1.SelectionStart 'Für die Cursorposition
        Catch ex As Exception
        End Try

        ' Turns all text black first, so colours from earlier runs do not stay on text that no
        ' longer matches.
        Me.RichTextBox1.SelectAll()
        Me.RichTextBox1.SelectionColor = Color.Black
        Me.RichTextBox1.DeselectAll()
        Me.RichTextBox1.Select(Position, 0)
        Dim i As Integer
        Dim Schluesselwort As String
        Dim treffer1 As Text.RegularExpressions.Match
        Dim treffer2 As Text.RegularExpressions.Match
        Dim Treffercollection3 As Text.RegularExpressions.MatchCollection
        ''############# Hier wird nur nach 1 oder 2 filtern salopp gesagt
        'Farbt nach ersten Filter, die als erster Kontext vorausgesetzt wird ein
        '\s\.\w{?}\s Regular Expressions ..
        '\.\w kommt oft vor in .Text für Methoden sowie .Fertig
        '\w\. für Typ.
        Try
            ' Runs of the first keyword list.
            For i = 0 To UBound(Keywords)
                ' The empty choice in the leading group lets a keyword match inside a longer word.
                ' For example, "dim" also matches in "redim ". The trailing group needs whitespace
                ' or a dot, so a keyword at the very end of the text is not coloured. The
                ' separator characters inside the match are coloured too.
                Schluesselwort = "(\s|\.|)" & Regex.Escape(LCase(Keywords(i).ToString)) & "(\s|\.)"
                Dim Treffercolection As Text.RegularExpressions.MatchCollection = Regex.Matches(LCase(Me.RichTextBox1.Text), Schluesselwort)
                For Each treffer1 In Treffercolection
                    Me.RichTextBox1.Select(treffer1.Index, treffer1.Length)
                    Me.RichTextBox1.SelectionColor = KeyWordsColor
                    Me.RichTextBox1.Select(Position, 0)
                    Me.RichTextBox1.SelectionColor = Color.Black
                Next
            Next
        Catch ex As Exception
        End Try
        Try
            ' Same pass for the second list, with its own colour.
            For i = 0 To UBound(KeyWords2)
                Schluesselwort = "(\s|\.|)" & Regex.Escape(LCase(KeyWords2(i).ToString)) & "(\s|\.)"
                Dim Treffercolection As Text.RegularExpressions.MatchCollection = Regex.Matches(LCase(Me.RichTextBox1.Text), Schluesselwort)
                For Each treffer1 In Treffercolection
                    Me.RichTextBox1.Select(treffer1.Index, treffer1.Length)
                    Me.RichTextBox1.SelectionColor = KeyWords2Color
                    Me.RichTextBox1.Select(Position, 0)
                    Me.RichTextBox1.SelectionColor = Color.Black
                Next
            Next
        Catch ex As Exception
        End Try

        '.Fertig oder Typ. ... Return
        Try
            ' An empty Defines skips this pass. Otherwise Defines is used as a regex pattern
            ' without escaping.
            If String.IsNullOrEmpty(Defines) Then Exit Try
            Schluesselwort = LCase(Defines) & "\s\w+" 'Hier wird mit Regulaeren Exprission geschluesselwort definiert
            Treffercollection3 = Regex.Matches(LCase(Me.RichTextBox1.Text), Schluesselwort)
            For Each treffer1 In Treffercollection3
                ' Keeps what follows the define word, including the leading space. For example,
                ' "const x" gives " x".
                Schluesselwort = Mid(treffer1.ToString, Defines.Length + 1)
                Dim Treffercollection As Text.RegularExpressions.MatchCollection = Regex.Matches(LCase(Me.RichTextBox1.Text), LCase(Schluesselwort))
                For Each treffer2 In Treffercollection
                    ' Skips the name at its own definition. With Defines "const" and text "const x
                    ' = 1" followed by "print x", the name at index 5 is skipped and the one at
                    ' index 17 is coloured.
                    If treffer2.Index <> treffer1.Index + Defines.Length Then
                        Me.RichTextBox1.Select(treffer2.Index, treffer2.Length)
                        Me.RichTextBox1.SelectionColor = DefineColor
                        Me.RichTextBox1.Select(Position, 0)
                        Me.RichTextBox1.SelectionColor = Color.Black
                    End If
                Next
            Next
        Catch ex As Exception
        End Try
        ' # @??, # C:\..
        Try
            ' With the default quote mark this becomes ("[^"]+"). It colours quoted text with at
            ' least one character between the quotes, so an empty pair "" stays uncoloured.
            Schluesselwort = "(" & HauptString & ")[^" & HauptString & "]+(" & HauptString & ")"
            Treffercollection3 = Regex.Matches(LCase(Me.RichTextBox1.Text), Schluesselwort)
            For x As Integer = 0 To Treffercollection3.Count - 1
                Me.RichTextBox1.Select(Treffercollection3.Item(x).Index, Treffercollection3.Item(x).Length)
                Me.RichTextBox1.SelectionColor = Me.StringColor
                Me.RichTextBox1.Select(Position, 0)
                Me.RichTextBox1.SelectionColor = Color.Black

            Next
        Catch ex As Exception
        End Try
        '# 000 ab 10 zahlen :)
        Try
            ' Needs whitespace on both sides, and that whitespace is coloured too. Matches cannot
            ' overlap, so in "a 1 2 3 b" only " 1 " and " 3 " are found.
            Schluesselwort = "\s\d+\s"
            Treffercollection3 = Regex.Matches(LCase(Me.RichTextBox1.Text), Schluesselwort)
            For Each treffer1 In Treffercollection3
                Me.RichTextBox1.Select(treffer1.Index, treffer1.Length)
                Me.RichTextBox1.SelectionColor = IntegerColor
                Me.RichTextBox1.Select(Position, 0)
                Me.RichTextBox1.SelectionColor = Color.Black
            Next
        Catch ex As Exception
        End Try

        '# gib mir fren! und nein ich habe keine Ahnung wie du das hingekrigt hast
        Dim Anfang As Integer
        ' For each comment mark, finds the text that follows it on that line and colours every
        ' occurrence of that text in the document, stretched back over the mark. The mark is used
        ' as a regex pattern without escaping.
        Try
            Anfang = RichTextBox1.Text.IndexOf(Comment)
            Treffercollection3 = Regex.Matches(LCase(Me.RichTextBox1.Text), LCase(Comment))
            For Each treffer1 In Treffercollection3
                ' Moves the caret to the mark so GetFirstCharIndexOfCurrentLine reports the mark's
                ' line.
                RichTextBox1.Select(treffer1.Index, 0)
                Anfang = RichTextBox1.Text.IndexOf(Comment, Anfang)
                Anfang2 = Me.RichTextBox1.GetFirstCharIndexOfCurrentLine() 'Wenn ei zeilencommand <> 0 get nicht aber ist auch nicht wichtig hier
                Zeilennummer = Me.RichTextBox1.GetLineFromCharIndex(Anfang2)
                zeile = Me.RichTextBox1.Lines(Zeilennummer)
                Dim Test As String = zeile
                ' A line that starts with the mark is searched for whole, mark included. Otherwise
                ' the segment after the first mark is searched.
                If Not Test.IndexOf(Comment) = 0 Then
                    Test = Test.Split(Comment)(1)
                End If
                ' A mark at the end of its line leaves an empty search text, which would match
                ' everywhere.
                If Test = "" Then Continue For

                ' The found text is escaped, so brackets or dots in comments are matched
                ' literally.
                Dim Treffercollection2 As Text.RegularExpressions.MatchCollection = Regex.Matches(LCase(Me.RichTextBox1.Text), Regex.Escape(LCase(Test)))
                For Each treffer2 In Treffercollection2
                    ' Adds the mark's length, plus one more when the mark is not at the line
                    ' start. For "x = 1 ' note", Test is " note" (5 characters) found at index 7,
                    ' and the selection runs from index 6 for 7 characters.
                    Len = Test.Length
                    If zeile.IndexOf(Comment) = 0 Then
                        Len = Len + Comment.Length
                    Else
                        Len = Len + Comment.Length + 1
                    End If
                    ' Math.Max keeps the start at 0 or above, and shortens the length by the same
                    ' amount when a match is closer to the start than the mark is long.
                    Me.RichTextBox1.Select(Math.Max(treffer2.Index - Comment.Length, 0), Len - Math.Max(Comment.Length - treffer2.Index, 0))
                    Me.RichTextBox1.SelectionColor = CommentColor
                    Me.RichTextBox1.Select(Position, 0)
                    Me.RichTextBox1.SelectionColor = Color.Black
                Next
            Next
            Me.RichTextBox1.Select(Position, 0)
            Me.RichTextBox1.SelectionColor = Color.Black
            Treffercollection3 = Regex.Matches(LCase(Me.RichTextBox1.Text), LCase("#"))
        Catch ex As Exception

        End Try
        ' The caret goes back to where the user types in any case.
        Me.RichTextBox1.Select(Position, 0)

        ' Lets the text box draw again and clears the guard. Every pass catches its own
        ' exceptions, so both lines are always reached.
        LockWindowUpdate(IntPtr.Zero)
        changed = 0

    End Sub

    Public Overridable Property DefineColor() As Color
        Get
            Return Me._DefineColor
        End Get
        Set(ByVal value As Color)
            Me._DefineColor = value
        End Set
    End Property

    Public Overridable Property DefineString() As String
        Get
            Return Me._DefineString
        End Get
        Set(ByVal value As String)
            Me._DefineString = value
        End Set
    End Property

    Public Overridable Property KeyWords2() As String()
        Get
            Return Me._KeyWords2
        End Get
        Set(ByVal value As String())
            Me._KeyWords2 = value
        End Set
    End Property

    Public Overridable Property KeyColor2() As Color
        Get
            Return Me._KeyColor2
        End Get
        Set(ByVal value As Color)
            Me._KeyColor2 = value
        End Set
    End Property

    Public Overridable Property IntegerColor() As Color
        Get
            Return Me._IntegerColor
        End Get
        Set(ByVal value As Color)
            Me._IntegerColor = value
        End Set
    End Property

    Public Overridable Property HighlightString() As String
        Get
            Return Me._HiglightString
        End Get
        Set(ByVal value As String)
            Me._HiglightString = value
        End Set
    End Property

    Public Overridable Property StringColor() As Color
        Get
            Return Me._StringColor
        End Get
        Set(ByVal value As Color)
            Me._StringColor = value
        End Set
    End Property

    Public Overridable Property HighlightEnabled() As Boolean
        Get
            Return Me._HighlightEnabled
        End Get
        Set(ByVal value As Boolean)
            Me._HighlightEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this redraws the strip at once. The text box width follows only on the next resize
    ''' or width change.
    ''' </summary>
    Public Overridable Property CountEnabled() As Boolean
        Get
            Return Me._CountEnabled
        End Get
        Set(ByVal value As Boolean)
            Me._CountEnabled = value
            Call Zeichnescrolled()
        End Set
    End Property

    Public Overridable Property CommentColor() As Color
        Get
            Return Me._CommentColor
        End Get
        Set(ByVal value As Color)
            Me._CommentColor = value
        End Set
    End Property

    Public Overridable Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(ByVal value As String)
            Me._Comment = value
        End Set
    End Property

    Public Overridable Property KeyWords() As String()
        Get
            Return Me._KeyWords
        End Get
        Set(ByVal value As String())
            Me._KeyWords = value
        End Set
    End Property

    Public Overridable Property KeyColor() As Color
        Get
            Return Me._KeyColor
        End Get
        Set(ByVal value As Color)
            Me._KeyColor = value
        End Set
    End Property

    ''' <summary>
    ''' Forwards to the inner text box. Setting it raises TextChanged, which highlights and
    ''' renumbers.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Me.RichTextBox1.Text
        End Get
        Set(ByVal Value As String)
            Me.RichTextBox1.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Redraws at once so the new gradient colour shows.
    ''' </summary>
    Public Overridable Property CountForeColor() As Color
        Get
            Return Me._CountForeColor
        End Get
        Set(ByVal value As Color)
            Me._CountForeColor = value
            Call Zeichnescrolled()
        End Set
    End Property

    ''' <summary>
    ''' Redraws at once so the new gradient colour shows.
    ''' </summary>
    Public Overridable Property CountBackColor() As Color
        Get
            Return Me._CountBackColor
        End Get
        Set(ByVal value As Color)
            Me._CountBackColor = value
            Call Zeichnescrolled()
        End Set
    End Property

    ''' <summary>
    ''' Used as the brush for the numbers from the next redraw on.
    ''' </summary>
    Public Overridable Property CountFontColor() As Brush
        Get
            Return Me._CountFontColor
        End Get
        Set(ByVal value As Brush)
            Me._CountFontColor = value
        End Set
    End Property

    ''' <summary>
    ''' Does not redraw. The text box re-docks to the other side on the next ZeichneRec call.
    ''' </summary>
    Public Overridable Property CountAlign() As LeftRightAlignment
        Get
            Return Me._CountAlign
        End Get
        Set(ByVal value As LeftRightAlignment)
            Me._CountAlign = value
        End Set
    End Property

    ''' <summary>
    ''' Resizes the text box first, so ZeichneRec and Zeichnescrolled measure the strip from its new
    ''' width.
    ''' </summary>
    Private Sub _ControlYASHBox_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If Me.CountEnabled Then
            Me.RichTextBox1.Width = Me.Width - Me.AbstandBreite
        Else
            Me.RichTextBox1.Width = Me.Width
        End If
        Call ZeichneRec(Me._CountAlign)
        Call Zeichnescrolled()
    End Sub


End Class
End Namespace
