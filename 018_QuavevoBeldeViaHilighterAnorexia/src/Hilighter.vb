''' <summary>
''' Colors keywords and operators in a rich text box and offers a pick list of text templates. The
''' highlighting pass always reaches the text box through RichTextBox1.Invoke, so the formatting
''' runs on the control's own thread. It runs after every text change, and once from a background
''' thread started at load. The pass calls Hilight once per keyword in a fixed order, and each call
''' recolors every match and then resets the caret and typing style. Typing "#" shows the list at
''' the caret, and Enter there appends the chosen template, whose text change starts a new pass.
''' </summary>
Public Class Hilighter
    Protected Delegate Sub HilighterInvorke()
    ''' <summary>
    ''' The thread's only work is one call to HilightingTrigger, after which it ends; it is started
    ''' in Hilighter_Load, and a Thread object cannot be started twice.
    ''' </summary>
    Protected HilightingTreadh As System.Threading.Thread = New Threading.Thread(AddressOf HilightingTrigger)
    Public Delegate Sub InvokeDelegate()
    ''' <summary>
    ''' BigFont marks most keywords, AktiveFont (bold, 11.25 points) is used for the conditional
    ''' words, and NormalFOnt resets the typing style after each Hilight call.
    ''' </summary>
    Private BigFont As Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Private NormalFOnt As Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Private AktiveFont As Font = New Font("Microsoft Sans Serif", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    ''' <summary>
    ''' Rehighlights the whole text on each change, including the change made when a template is
    ''' appended, so the cost grows with text length times the number of keywords.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        HilightingTrigger()
    End Sub
    Protected Sub HilightingTrigger()

        ' Invoke blocks until HilightingProcedure has run on the text box's owning thread; from
        ' TextChanged it runs directly, while from HilightingTreadh it waits for the UI thread to
        ' process it.
        RichTextBox1.Invoke(New HilighterInvorke(AddressOf HilightingProcedure))
    End Sub
    Protected Sub HilightingProcedure()
        ' Keeps two passes from interleaving; Hilight locks Me again on the same thread, which
        ' Monitor locks allow because they are reentrant.
        SyncLock Me
            ' Matches are plain case-sensitive substrings, not whole words, so "if" also colors
            ' the middle of "gift", and a later call overwrites the formatting of any overlapping
            ' text.
            [Hilight]("anorexia", Color.Red, Color.White, BigFont, RichTextBox1)
            [Hilight]("nervosa", Color.Red, Color.White, BigFont, RichTextBox1)
            [Hilight]("<%", Color.Black, Color.Yellow, BigFont, RichTextBox1)
            [Hilight]("%>", Color.Black, Color.Yellow, BigFont, RichTextBox1)
            'Detromine--
            [Hilight]("if", Color.Violet, Color.White, AktiveFont, RichTextBox1)
            [Hilight]("else", Color.Violet, Color.White, AktiveFont, RichTextBox1)
            [Hilight]("then", Color.Violet, Color.White, AktiveFont, RichTextBox1)

            'Gleich vielen--
            [Hilight]("==", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight]("!=", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight]("<<", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight](">>", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight](">|<", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight]("=>", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight]("<=", Color.Green, Color.White, BigFont, RichTextBox1)
            ' The "=>" call already marked the first two characters of each "=>>", so this call
            ' only extends the same style to the third.
            [Hilight]("=>>", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight]("<<=", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight]("|<", Color.Green, Color.White, BigFont, RichTextBox1)
            [Hilight](">|", Color.Green, Color.White, BigFont, RichTextBox1)

            'Mengen--
            [Hilight]("ply", Color.Black, Color.White, BigFont, RichTextBox1)
            If (True) Then
                [Hilight]("this", Color.Blue, Color.White, BigFont, RichTextBox1)
                ' "lo" also matches inside "global"; because "global" is handled later in the
                ' pass, those letters end up green, not blue.
                [Hilight]("lo", Color.Blue, Color.White, BigFont, RichTextBox1)

                [Hilight]("class", Color.Blue, Color.White, BigFont, RichTextBox1)
                [Hilight]("sub", Color.Blue, Color.White, BigFont, RichTextBox1)
                [Hilight]("function", Color.Blue, Color.White, BigFont, RichTextBox1)
                [Hilight]("module", Color.Blue, Color.White, BigFont, RichTextBox1)
            End If


            'Container--
            If (True) Then
                [Hilight]("hall", Color.Red, Color.White, BigFont, RichTextBox1)
                [Hilight]("ws", Color.Red, Color.White, BigFont, RichTextBox1)
                [Hilight]("withespace", Color.Red, Color.White, BigFont, RichTextBox1)

            End If

            ' Invorke
            If (True) Then
                [Hilight]("trigger", Color.Green, Color.White, BigFont, RichTextBox1)
                [Hilight]("app", Color.Green, Color.White, BigFont, RichTextBox1)
                [Hilight]("global", Color.Green, Color.White, BigFont, RichTextBox1)
                [Hilight]("helper", Color.Green, Color.White, BigFont, RichTextBox1)

                [Hilight]("kalk", Color.Green, Color.White, BigFont, RichTextBox1)
            End If

            'Input--
            If (True) Then
                [Hilight]("poor", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("sliend", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("area", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("plot", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("cut", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("snap", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("take", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("took", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("nimm", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("get", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("set", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("drop", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("fill", Color.Violet, Color.White, BigFont, RichTextBox1)
                [Hilight]("target", Color.Violet, Color.White, BigFont, RichTextBox1)
            End If

        End SyncLock

    End Sub

    Protected Sub Hilight(ByVal Value As String, ByVal Color As Color, ByVal BackColor As Color, ByVal Font As Font, ByVal Area As RichTextBox)
        ' The caret is saved because each match moves the selection.
        Dim Caret As Integer = Area.SelectionStart
        Dim Index As Integer = Area.Text.IndexOf(Value)

        While Index <> -1
            With Area
                .SelectionStart = Index
                .SelectionLength = Value.Length
                .SelectionColor = Color
                .SelectionBackColor = BackColor
                .SelectionFont = Font
            End With
            ' The search resumes one character after the match start, not after its end, so
            ' overlapping matches are found: in "===", "==" is formatted at index 0 and index 1.
            If True Then Index = Area.Text.IndexOf(Value, Index + 1)
        End While
        SyncLock Me
            ' This puts the caret back where it was with black, regular typing style, so
            ' new input does not take on the last highlight. NormalFOnt is regular, while the
            ' designer font is bold.
            Area.Select(Caret, 0)
            Area.SelectionColor = Drawing.Color.Black
            Area.SelectionBackColor = Drawing.Color.White
            Area.SelectionFont = NormalFOnt
        End SyncLock
    End Sub
    ''' <summary>
    ''' Starts the hilighting thread and inloads the list elements
    ''' </summary>
    Private Sub Hilighter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception from starting the thread or filling the list is written to the application
        ' log file; the Finally entry is written on every load either way.
        Try ' Errorhandling

            With HilightingTreadh
                .Name = "HilightingTreadh"
                ' Highest priority and background status: the thread cannot keep the process alive
                ' when the form closes.
                .Priority = Threading.ThreadPriority.Highest
                .IsBackground = True
                .Start()
            End With
            If True Then Inload()

        Catch ex As Exception
            SyncLock My.Application.Log.DefaultFileLogWriter
                My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "ANHOR-ERROR")
            End SyncLock
        Finally
            SyncLock My.Application.Log.DefaultFileLogWriter
                My.Application.Log.DefaultFileLogWriter.WriteLine("Treadh Of Finally", "ANOREXIA-FINALLY")
            End SyncLock
        End Try
    End Sub
    ''' <summary>
    ''' Inloads the list elemets
    ''' </summary>
    Protected Sub Inload()
        ' Items go in at indexes 0 to 5 in order, and their text must match the Case labels in
        ' ListBox1_KeyPress exactly, or Enter inserts nothing.
        With ListBox1.Items
            .Insert(0, "Trigger Erstellen")
            .Insert(1, "Anwendung Erstellen")
            .Insert(2, "Rooming Erstellen")
            .Insert(3, "Test Erstellen")
            .Insert(4, "Teaser Erstellen")
            .Insert(5, "Login Erstellen")
        End With
        ' Hidden until "#" is typed.
        ListBox1.Visible = False
    End Sub
    Private Sub RichTextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RichTextBox1.KeyPress
        ' KeyPress fires before the character is added, so the "#" still lands in the text and is
        ' removed later by Replace.
        If e.KeyChar = "#" Then
            With RichTextBox1
                ' GetPositionFromCharIndex gives coordinates inside the text box, so adding .Left
                ' and .Top moves them into the parent's coordinates, and the 10 and 20 offsets
                ' place the list just below and right of the caret.
                ListBox1.Left = .GetPositionFromCharIndex(.SelectionStart).X + .Left + 10
                ListBox1.Top = .GetPositionFromCharIndex(.SelectionStart).Y + .Top + 20
                ListBox1.Visible = True
                ListBox1.Focus()
                ' Selecting the first item lets Enter insert a template at once.
                ListBox1.SelectedIndex = 0
            End With
        End If
    End Sub


    Private Sub ListBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ListBox1.KeyPress
        ' 13 is the carriage return produced by the Enter key.
        If (Asc(e.KeyChar) = 13) Then
            With RichTextBox1
                Dim Value As String = ListBox1.SelectedItem
                ' Any item outside these labels yields an empty Value, so Enter then only strips
                ' the "#" characters.
                Select Case Value
                    Case "Trigger Erstellen"
                        Value = "trigger >> void triggers[0], etc.room; <byname>.d(trasse[e.room])ByPass.T / T_Pass[local_triggers[triggertype]()];ply;call trigger; nuss; ply;"
                    Case "Anwendung Erstellen"
                        Value = "app >> appline[void_appline(male timeline);]; ve,clear:<valberix.application.room>;[issert<5>],wescounti[*].assert(this.addline(app)].new(%namevar[index]var; reget; nuss; ply;"
                    Case "Rooming Erstellen"
                        Value = "app.romming.room >> ex[void->trigger :[this->trigger].preserve();].new room ::waston alidone z r ttweptwxc, pree vertex"
                    Case "Test Erstellen"
                        Value = "create test [numer] ply; make test [number] ply; test[number].aldo.controll(reget.is{assert]54.44 k - 11[99]}) room language= A++ nus; ply;"
                    Case "Teaser Erstellen"
                        Value = "new tease.teaser.&[cart->this->pree->room; lo; call[aldo]] nuss; ply;"
                    Case "Login Erstellen"
                        Value = "lo userdata; date.data[null; interakt=null; A++ handels.handller.t_room;"
                    Case Else
                        Value = ""
                End Select
                ' Removes every "#" in the text, not just the one typed, and appends the template
                ' at the end regardless of caret position; assigning .Text drops all formatting
                ' and raises TextChanged, which reapplies the highlighting.
                .Text = Replace(.Text, "#", Nothing) & Value
                ' Leaves the caret after the appended template.
                .SelectionStart = .TextLength
                ListBox1.SelectedItem = 0
                ListBox1.Visible = False
                ' Returns focus to the text box so typing continues there.
                .Focus()
            End With
        End If
    End Sub
End Class
