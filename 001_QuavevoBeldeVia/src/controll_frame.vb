Imports Quavevo.BeldeVia.My.Resources
Imports System.Threading
Imports System.Xml
Imports System.Xml.Linq
Imports System.Security
Imports System.Windows.Forms

''' <summary>
''' This form is the terminal window. Enter runs each line of the input box as a command, appends
''' the scripted output to ListBox1 and plays the sound resource.
''' </summary>
Public Class controll_frame
    ''' <summary>
    ''' The signature matches AktiveTherminal, so that method can be wrapped in this delegate.
    ''' </summary>
    Delegate Sub TherminallTrigger(ByVal IsRoom As Boolean)

    ''' <summary>
    ''' A value type with one Boolean field, Bull. As a Structure it is copied on assignment, so
    ''' setting Bull on a copy leaves the original unchanged. An instance declared without an
    ''' initializer starts with Bull set to False.
    ''' </summary>
    Public Structure Nassreen
        Dim Bull As Boolean
    End Structure

    ''' <summary>
    ''' These are the user's configuration lines in entry order, listed by "kjp : config".
    ''' Duplicates are kept, and nothing here removes entries.
    ''' </summary>
    Protected Valus As New List(Of String)
    ''' <summary>
    ''' This is the backing field for CurrentCoode, and only that property reads or writes it in
    ''' this form. No command resets it, so cls, config dumps and declare mode all leave the stored
    ''' code as it was.
    ''' </summary>
    Protected Valusgade As Integer

    ''' <summary>
    ''' Any row selected by a click is deselected at once, so the output list never shows a
    ''' highlighted row.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' SyncLock uses a Monitor, and the UI thread can enter it again while it already holds it.
        ' That matters here because clearing the selection changes the selected index. This can
        ' raise this same event again on the same thread while the outer call still holds the
        ' lock, and that nested call must not block.
        SyncLock Me
            ' In a nested call the selection is already empty, so there is nothing left to
            ' deselect and the chain stops after at most one extra call.
            ListBox1.SelectedItems.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' This runs for every key pressed in the input box, and every key except Enter reaches the box
    ''' unchanged. KeyCode ignores modifier keys, so Shift+Enter and Ctrl+Enter also run the
    ''' commands. Several lines therefore reach the box together only by other means, such as
    ''' pasting, and all of them are then handled in one pass.
    ''' </summary>
    Private Sub RichTextBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        Dim Value = False

        If Value Then
            Try
                Dim Tread As New Threading.Thread(AddressOf AktiveTherminal)
                Tread.Name = "Therminal Trigger"
                Tread.IsBackground = True
                Tread.Priority = ThreadPriority.Highest
                Tread.Start(True)
            Catch ex As Exception
                Return
            End Try
        End If        
        ' This runs on the UI thread, so the code below may touch the controls directly. The key
        ' press is suppressed, so no line break is left in the box after the handler has
        ' cleared it, and config text after "kjp : declare" is still in the box when it is read.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' The call is direct, so the whole pass runs synchronously inside this key event. The
            ' window handles no other input until every line has been processed, and any
            ' WaitToComplete sound lengthens that pause.
            AktiveTherminal(True)
        End If
    End Sub


    ''' <summary>
    ''' The value lives in Valusgade. It starts at 0, so the current-coode query prints 0 until one
    ''' of the two coode commands has run.
    ''' </summary>
    Protected Property CurrentCoode() As Integer
        Set(ByVal value As Integer)
            ' The setter accepts any Integer without a range check. The only values assigned
            ' anywhere in this form are the two literals from the coode commands.
            Valusgade = value
        End Set
        Get
            Return Valusgade
        End Get
    End Property


    ''' <summary>
    ''' Each line of the input box is one command. This reads and writes both controls without
    ''' Invoke, so it must be called on the UI thread. With Aktive False the loop body never runs
    ''' and nothing happens.
    ''' </summary>
    Protected Sub AktiveTherminal(ByVal Aktive As Boolean)
        Dim ELes As Integer
        Dim SyntaxIndex As Integer
        ' The loop body runs at most once, because every path through it ends in Exit While.
        While Aktive
            ' This guards the parts of the pass that the per-line handlers do not cover: reading
            ' Lines, the blank-line Clear, code in the Finally block and the final item-count
            ' check. An exception there is only logged, adds no row, and ends the pass, so the
            ' remaining lines are not handled.
            Try
                If Aktive = False Then
                    Dim Klong As New TherminallTrigger(AddressOf AktiveTherminal)
                    Klong.Invoke(Aktive)
                Else
                    ' Lines returns a separate array, so clearing the box inside this loop does
                    ' not cut the iteration short. Every line present when Enter was pressed is
                    ' still processed.
                    For Each Line In RichTextBox1.Lines
                        ' Only a truly empty line takes this path. A line of spaces is not empty,
                        ' so it goes through Select Case, matches nothing and reaches Case Else.
                        ' There it gets the XML lookup or, in declare mode, is stored as
                        ' configuration text.
                        If Line = String.Empty Then
                            ' Blank lines print nothing. The box is cleared here only while Modal
                            ' is 0.
                            If Modal = 0 Then
                                ' When a blank line follows a command in the same Enter, that
                                ' command's Finally block has already emptied the box, so this
                                ' Clear has nothing left to remove. It matters when the blank line
                                ' comes first. In declare mode with Modal at 0, a pasted blank
                                ' line followed by "alpha" empties the box first. The store loop
                                ' then finds no text, nothing is stored, and index stays 1.
                                RichTextBox1.Clear()
                            End If
                        Else
                            ' Routine Anfaruf
                            Try
                                ' Static keeps the value from one line and one Enter to the next,
                                ' so the lines after "kjp : declare" are stored as config text.
                                Static index As Integer = 0
                                ' The whole line is compared. Extra spaces before or after a
                                ' command send it to Case Else and the XML lookup.
                                Select Case Line
                                    ' The dump adds 3 + n rows for n stored entries, or 4 rows
                                    ' when the store is empty. With 24 stored entries on an empty
                                    ' list the count reaches exactly 27, so the Finally block
                                    ' clears the list again right after the dump is added.
                                    Case "kjp : config"
                                        ' Every Case tests index before acting. While declare mode
                                        ' holds index at 1, a line equal to a command name still
                                        ' matches its Case but does nothing, so it is neither run
                                        ' nor stored. Declare mode then stays on until a line
                                        ' reaches Case Else.
                                        If index = 0 Then
                                            ListBox1.Items.Add("************************************************************************************************")
                                            ListBox1.Items.Add("* Velvevia Configuration Dump")
                                            ' An empty store prints a placeholder line, so the
                                            ' dump frame never shows up empty.
                                            If Valus.Count = 0 Then
                                                ListBox1.Items.Add("* No Userdefinatet Configurations Definatet")
                                            Else
                                                ' Each entry is printed with "->" in front and no
                                                ' number. Two identical stored entries therefore
                                                ' appear as two identical rows, in the order they
                                                ' were added.
                                                For Each ThisLine In Valus
                                                    ListBox1.Items.Add("->" & ThisLine)
                                                Next
                                            End If
                                            ListBox1.Items.Add("************************************************************************************************")
                                            ' With Background playback a new Play stops the sound
                                            ' already playing. A second identical call restarts
                                            ' the sound and does not layer it.
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' One prompt row is printed and declare mode begins. A second
                                    ' declare while already in declare mode prints nothing,
                                    ' because its own guard sees index 1.
                                    Case "kjp : declare"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Please enter the Config text here in this therminal")
                                            If True Then
                                                SyncLock Me
                                                    ' A Static local in an instance method belongs to
                                                    ' the form instance, so each open terminal window
                                                    ' keeps its own declare state. For example, an Enter
                                                    ' with "kjp : declare" followed by an Enter with
                                                    ' "alpha" stores alpha and adds two rows. A later
                                                    ' "kjp : config" then lists "->alpha".
                                                    index = 1
                                                End SyncLock
                                            End If
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Both the output list and the input box are emptied.
                                    Case "cls", "CLS"
                                        ' Both controls are emptied at once, but the remaining
                                        ' lines of the same Enter still come from the Lines
                                        ' snapshot. A paste of "cls" followed by "kjp : target"
                                        ' leaves exactly the eight target rows in the list.
                                        If index = 0 Then
                                            ListBox1.Items.Clear()
                                            RichTextBox1.Clear()
                                        End If
                                    Case "kjp : aktive", vbCrLf + "kjp : aktive"
                                        If index = 0 Then
                                            ' This adds one row and starts a Background sound. No
                                            ' field or static state changes, so repeating the
                                            ' command only adds more rows.
                                            ListBox1.Items.Add("*Velvevia KJP-Vertex Simulation Aktiviert!")
                                           
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "kjp : reget * all", vbCrLf + "kjp : reget * all"
                                        If index = 0 Then
                                            ' This has the same shape as the aktive command: one
                                            ' fixed row, one Background sound, and no change to
                                            ' the code value, the config store or declare mode.
                                            ListBox1.Items.Add("*System is Serahing all System Hologramms")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Five fixed rows. The output does not depend on earlier
                                    ' commands, so it is the same whenever this line matches with
                                    ' index at 0.
                                    Case "kjp : land * lo"
                                        If index = 0 Then
                                            ListBox1.Items.Add("****************************************************")
                                            ListBox1.Items.Add("* Vertex Controler is online : DONE")
                                            ListBox1.Items.Add("* Index System Controller is Online : DONE")
                                            ListBox1.Items.Add("****************************************************")
                                            ListBox1.Items.Add("System Check beendet")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Seven rows of fixed connection text. This case only adds
                                    ' them to the list and plays the sound; nothing here opens a
                                    ' connection or reads any setting.
                                    Case "kjp : vertex * controll -> lo"
                                        If index = 0 Then
                                            ListBox1.Items.Add("************************************************************************************************")
                                            ListBox1.Items.Add("* Starting a new Inner land Eception : DONE")
                                            ListBox1.Items.Add("* Aktive ->system land Controller [00000x1] : DONE")
                                            ListBox1.Items.Add("* Connection to Velvevia Land Proxy Server [land://land.proxy.galdaro-velvevia.net:2] : DONE")
                                            ListBox1.Items.Add("* Connection to Velvevia Land Master Server [land://galdaro-velvevia.net:2] : DONE")
                                            ListBox1.Items.Add("* Selection Hint Mode [ALONE] : DONE")
                                            ListBox1.Items.Add("************************************************************************************************")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' This adds 28 rows in one go. Because the count after it is
                                    ' at least 28 whatever the list held before, the list can
                                    ' never land on exactly 27 after this command. The Finally
                                    ' clear therefore never fires for it, and the block stays
                                    ' until cls or the delete command.
                                    Case "kjp : vertex * controll -> global"
                                        If index = 0 Then
                                            ListBox1.Items.Add("************************************************************************************************")
                                            ListBox1.Items.Add("*    >> Starting Carear")
                                            ListBox1.Items.Add("*    >> lo 142.29.120.4 : 255.255.255.0")
                                            ListBox1.Items.Add("*    >> declare 'Betreuer System' : DONE")
                                            ListBox1.Items.Add("*    >> declare 'Pazienten System' : DONE")
                                            ListBox1.Items.Add("*    >> Set Matrix = {G1,G2,G3,G4,G5} : DONE")
                                            ListBox1.Items.Add("*    >> check option land : DONE")
                                            ListBox1.Items.Add("*    >> Cheking Storage System")
                                            ListBox1.Items.Add("*        ->Kernal Filles")
                                            ListBox1.Items.Add("*        ->Vertex Drivers")
                                            ListBox1.Items.Add("*        ->Hologramm Filles")
                                            ListBox1.Items.Add("*        ->Rulle Controller")
                                            ListBox1.Items.Add("*    >>Storage Chack COMPLETE")
                                            ListBox1.Items.Add("*    >>Syncronisire System Haller")
                                            ListBox1.Items.Add("*    >>Checking Hologramming for")
                                            ListBox1.Items.Add("*        ->Biozentrium : Aviable")
                                            ListBox1.Items.Add("*        ->Naquader : Aviable")
                                            ListBox1.Items.Add("*        ->Naquadria : Aviable")
                                            ListBox1.Items.Add("*    -DONE")
                                            ListBox1.Items.Add("*    >>creating simulation context : DONE")
                                            ListBox1.Items.Add("*    >>Setting Settings : DONE")
                                            ListBox1.Items.Add("*    >>MATRIX : AVIABLE")
                                            ListBox1.Items.Add("*        ->Allow Aviable")
                                            ListBox1.Items.Add("*    >>Checking System Integrity : DONE")
                                            ListBox1.Items.Add("************************************************************************************************")
                                            ListBox1.Items.Add("*WARNING:  This System is a Valberix Operation Area, your Connection is Loget on the Area Server*")
                                            ListBox1.Items.Add("************************************************************************************************")
                                            ListBox1.Items.Add("* Reader : Wait for Syntax")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Earlier output is cleared first, so this screen is shown on
                                    ' its own.
                                    Case "velvevia : acces * delete"
                                        If index = 0 Then
                                            ' After this Clear the list holds exactly the four
                                            ' rows below, whatever it showed before. The count is
                                            ' then 4 when the Finally check runs, and the list
                                            ' survives.
                                            ListBox1.Items.Clear()
                                            ListBox1.Items.Add("*********************************************************************")
                                            ListBox1.Items.Add("* ~naviram dump: SELECT * IN ACCES DRIVE [DONE];")
                                            ListBox1.Items.Add("* ~aktion : deleting acces logs [DONE];")
                                            ListBox1.Items.Add("*********************************************************************")
                                            ' WaitToComplete blocks the UI thread for the whole
                                            ' sound, twice. The window neither responds nor
                                            ' repaints until both plays have ended.
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.WaitToComplete)
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.WaitToComplete)
                                        End If
                                    ' Ten rows with a single Background play. Unlike the delete
                                    ' command, this keeps the earlier output and appends below it.
                                    Case "velvevia : acces * create"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*********************************************************************")
                                            ListBox1.Items.Add("*    >> Gladiant Acces : Createt DONE")
                                            ListBox1.Items.Add("*    >> Romm Acces : Generatet DONE")
                                            ListBox1.Items.Add("*    >> Area Acces : Generatet DONE")
                                            ListBox1.Items.Add("*    >> Starting Acces Logging Controller")
                                            ListBox1.Items.Add("*        -> SELECT * FROM AREA->VELVEVIA;")
                                            ListBox1.Items.Add("*        -> INIT * IN THIS!")
                                            ListBox1.Items.Add("*    >> AKTIVE HOSPITAL SIMULATION LOGGING! DONE")
                                            ListBox1.Items.Add("*    >> AKTIVE KJP SIMULATION LOGGING! DONE")
                                            ListBox1.Items.Add("*********************************************************************")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Seventeen rows. On an empty list, a following ten-row acces
                                    ' create command brings the count to exactly 27, and the list
                                    ' is cleared right after that second command.
                                    Case "verwaltung : recheck"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*********************************************************************")
                                            ListBox1.Items.Add("*    >> STARTE BACKGROUND CHECK FÜR [GESCHÄFTSLEITUNG] DONE")
                                            ListBox1.Items.Add("*    >> serach errors DONE")
                                            ListBox1.Items.Add("*    >> Download Land Informationen [ESTABLE-SERVER] DONE")
                                            ListBox1.Items.Add("*    >> Cheking Hologramm Area Matrix DONE")
                                            ListBox1.Items.Add("*    >> DISSOWN BAD MATRIX")
                                            ListBox1.Items.Add("*    >> Upload New Matrix on Target Holder")
                                            ListBox1.Items.Add("*    >> Matrix Required DONE")
                                            ListBox1.Items.Add("*    >> Adding Cleared Hologramms DONE")
                                            ListBox1.Items.Add("*    >> Reparing Bad Hologramms DONE")
                                            ListBox1.Items.Add("*    >> Optionen werden Definiert:")
                                            ListBox1.Items.Add("*        ->Sektor = Velvevia[ESTABLE]")
                                            ListBox1.Items.Add("*        ->Vertex = House->Vertex")
                                            ListBox1.Items.Add("*        ->HouseName = [Verwaltungsgebüude,F]")
                                            ListBox1.Items.Add("*        ->LAND = waston:: data_warehouse {ef.room,warehouse_matrix.get($dir/%this}")
                                            ListBox1.Items.Add("*    >> Operation DONE")
                                            ListBox1.Items.Add("*********************************************************************")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Twenty-five rows. On an empty list, two single-row commands
                                    ' after it, such as two of the select = {gN} commands, take
                                    ' the count to 26 and then 27. The second one therefore
                                    ' empties the list just after adding its row.
                                    Case "kjp : vertex * controll -> global -> reset"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*G1: Reset Complete")
                                            ListBox1.Items.Add("*G2: Reset Complete")
                                            ListBox1.Items.Add("*G3: Reset Complete")
                                            ListBox1.Items.Add("*G4: Reset Complete")
                                            ListBox1.Items.Add("*G5: Reset Complete")
                                            ListBox1.Items.Add("******************************")
                                            ListBox1.Items.Add("* Pazienten System Neugestartet")
                                            ListBox1.Items.Add("* Betreuer System Neugestartet")
                                            ListBox1.Items.Add("* Besuchersystem Neugestartet")
                                            ListBox1.Items.Add("* Personal System Neugestartet")
                                            ListBox1.Items.Add("******************************")
                                            ListBox1.Items.Add("* Turm Neugestartet")
                                            ListBox1.Items.Add("* Forje Neugestartet")
                                            ListBox1.Items.Add("* Flure Neugestartet")
                                            ListBox1.Items.Add("* Träpenheuser Neugestartet")
                                            ListBox1.Items.Add("* Büro Räume Neugestartet")
                                            ListBox1.Items.Add("* Außen gelände Neugestartet")
                                            ListBox1.Items.Add("* Stationen Neugestartet")
                                            ListBox1.Items.Add("* Zimmer Neugestartet")
                                            ListBox1.Items.Add("* Versorgung Neu Gestartet")
                                            ListBox1.Items.Add("* Aufzug Neugestartet")
                                            ListBox1.Items.Add("* Eingangshalle Neugestartet")
                                            ListBox1.Items.Add("* Sekreteriat Neugestartet")
                                            ListBox1.Items.Add("******************************")
                                            ListBox1.Items.Add("* NEUSTART ERFOLGREICH BEENDET")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Eleven rows in total, counting the five numbered rows from
                                    ' the loop and the empty row near the end.
                                    Case "kjp : land * this"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*********************************************************************")
                                            ListBox1.Items.Add("*    >>Option Land is Runn Complete in Velvevia Vertex System!")
                                            ListBox1.Items.Add("*    >>Load Anhor Land Resurces:>")
                                            ' This prints five rows, from "*[0000x1] LAND =
                                            ' AVIABLE" to "*[0000x5] LAND = AVIABLE".
                                            For i As Integer = 1 To 5
                                                ListBox1.Items.Add("*[0000x" & i & "] LAND = AVIABLE")
                                                ' Each pass waits for a full sound on the UI thread.
                                                ' The five rows therefore appear together after five
                                                ' plays, not one at a time.
                                                My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.WaitToComplete)
                                            Next
                                            ListBox1.Items.Add("*    >> All Aviable Land Blocks was Aktivet in KJP System!")
                                            ' An empty string still takes a row and counts toward
                                            ' the item total, which shifts where the 27-row check
                                            ' falls for later commands.
                                            ListBox1.Items.Add("")
                                            ListBox1.Items.Add("*    >>  LAND COMPLETE FPR KJP SYSTEM    <<")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Twenty rows of fixed text with no change to any state. On an
                                    ' empty list, the seven-row vertex lo command afterwards
                                    ' reaches exactly 27, and the list is cleared.
                                    Case "kjp : land -> this -> protect"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*********************************************************************")
                                            ListBox1.Items.Add("* Serach LAND Data : DONE")
                                            ListBox1.Items.Add("* exec DDoS Attac Protektion : DONE")
                                            ListBox1.Items.Add("* Runung News Twek Module : DONE")
                                            ListBox1.Items.Add("* Runing Attak Server : DONE")
                                            ListBox1.Items.Add("* Runing Land Attak : DONE")
                                            ListBox1.Items.Add("* Set Target Object : DONE")
                                            ListBox1.Items.Add("* Get Velvevia Acces Data : DONE")
                                            ListBox1.Items.Add("* lo LenaServer [land://lena14.server.example] : DONE")
                                            ListBox1.Items.Add("* Kill Bull Modus Online : DONE")
                                            ListBox1.Items.Add("* Aktive HATA Detection System : DONE")
                                            ListBox1.Items.Add("* Connecting to Data Grid : DONE")
                                            ListBox1.Items.Add("* Connecting to Power Grid : DONE")
                                            ListBox1.Items.Add("* Loading Power Grid Nodes : DONE")
                                            ListBox1.Items.Add("* Loading Data Grid Nodes : DONE")
                                            ListBox1.Items.Add("* Attak Data Port Server : DONE")
                                            ListBox1.Items.Add("* Runing NoBull Project : DONE")
                                            ListBox1.Items.Add("* ----------------------KJP-LAND-PROTECTION-IS-ONLINE------------------")
                                            ListBox1.Items.Add("* !!Procces Complete!!")
                                            ListBox1.Items.Add("*********************************************************************")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' All fourteen rows are added in the same pass, before the
                                    ' form can repaint, so they appear together. The percentages
                                    ' are fixed literals and do not follow any actual transfer.
                                    Case "kjp : vertex * upload"

                                        If index = 0 Then
                                            ListBox1.Items.Add("*********************************************************************")
                                            ListBox1.Items.Add("* Open Triggers : DONE")
                                            ListBox1.Items.Add("* Open Server [ztp://backup.galdaro-velvevia.net:142] : DONE")
                                            ListBox1.Items.Add("* STARTING UPLOAD PROCCES")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 10 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 20 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 30 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 40 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 50 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 60 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 70 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 80 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 90 %")
                                            ListBox1.Items.Add("* UPLOADING MATRIX : 100 %")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                    End If
                                    ' The whole line must equal this long literal character for
                                    ' character, so a change in spacing or in any brace or comma
                                    ' sends it to Case Else. When it matches, it prints two rows.
                                    Case "kjp : select {g1,g2,g3,g4,g5,TK}.hologramm.vertex(this.vertex),kjp.datawarehoue_matrix}"
                                            If index = 0 Then
                                                ListBox1.Items.Add("* Your Like Element was Selectet!")
                                                ListBox1.Items.Add("* Writing New D-Cache : DONE")
                                                My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                            End If
                                    ' This case only adds one row and starts the sound. No timer,
                                    ' delay or shutdown call is made, and the number inside the
                                    ' command text is never parsed.
                                    Case "kjp : vertex * controll -> velvevia.kjp.down(500,ztp://galdaro-velvevia.net:140)"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* System will be Shutdown in 500 Sek, you Command was Aktivated!")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' One fixed row and a Background sound. The case changes no
                                    ' state.
                                    Case "kjp : aktive * warper"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*Der KJP Warper wurde erfolgreich Aktiviert!")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Five fixed rows and one Background sound. Nothing outside
                                    ' the list is reset by this command.
                                    Case "kjp : hall : reset!"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Reseting Hall Matrix : DONE")
                                            ListBox1.Items.Add("* Reseting Hall Warper : DONE")
                                            ListBox1.Items.Add("* Reseting Hall Controller : DONE")
                                            ListBox1.Items.Add("* Reseting Hall Vertex : DONE")
                                            ListBox1.Items.Add("* Reseting Hall System : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Five fixed rows and one Background sound. No state changes
                                    ' here.
                                    Case "kjp : dissalow"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* System Vertex Eingeklinkt : DONE")
                                            ListBox1.Items.Add("* Sateliten Anlage Hochfahren : DONE")
                                            ListBox1.Items.Add("* Amarak Hochfahren : DONE")
                                            ListBox1.Items.Add("* Tombstone2 Server Aktivieren : DONE")
                                            ListBox1.Items.Add("* Regeting Target Filles : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Six rows, one per selection plus a closing rule. The
                                    ' single-selection commands below print one row each and share
                                    ' no state with this one.
                                    Case "kjp : select = {g1,g2,g3,g4,g5}"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Xcopy G1 to Selection Cache : DONE")
                                            ListBox1.Items.Add("* Xcopy G2 to Selection Cache : DONE")
                                            ListBox1.Items.Add("* Xcopy G3 to Selection Cache : DONE")
                                            ListBox1.Items.Add("* Xcopy G4 to Selection Cache : DONE")
                                            ListBox1.Items.Add("* Xcopy G5 to Selection Cache : DONE")
                                            ListBox1.Items.Add("---------------SELECTION-COMPLETE-------------")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' This only adds a row. The form stays open, and later
                                    ' commands behave exactly as before.
                                    Case "kjp : shutdown"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*Velvevia KJP System was Shut Down!")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Each of these five cases matches one exact selection
                                    ' literal. A combined selection written another way, such as
                                    ' {g1,g2}, matches none of them and goes to Case Else.
                                    Case "kjp : select = {g5}"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Selection for G5 : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "kjp : select = {g4}"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Selection for G4 : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "kjp : select = {g3}"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Selection for G3 : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "kjp : select = {g2}"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Selection for G2 : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "kjp : select = {g1}"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Selection for G1 : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Eight rows of a fixed table. The numbers in it are literal
                                    ' text and are not computed from anything else in the form.
                                    Case "kjp : target"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~")
                                            ListBox1.Items.Add("* Server | Vertex | Matrix | Hall | Vhall | Holometra | Station")
                                            ListBox1.Items.Add("*~~~~~~~~|~~~~~~~~|~~~~~~~~|~~~~~~|~~~~~~~|~~~~~~~~~~~|~~~~~~~")
                                            ListBox1.Items.Add("* 000001 |15877448|REAL-0  | 14   |1000544|Global NET | G1")
                                            ListBox1.Items.Add("* 000002 |58787841|REAL-0  | 14   |1878747|Global NET | G2")
                                            ListBox1.Items.Add("* 000003 |87451778|REAL-0  | 14   |7458781|Global NET | G3")
                                            ListBox1.Items.Add("* 000004 |45871251|REAL-0  | 14   |1548771|Global NET | G4")
                                            ListBox1.Items.Add("* 000005 |15487158|REAL-0  | 14   |5878587|Global NET | G5")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Fourteen rows of fixed art. Run twice on an empty list, the
                                    ' count goes to 14 and then 28, passing over 27, so the list
                                    ' is not cleared.
                                    Case "kjp : xlogo * 1"
                                        If index = 0 Then
                                            ListBox1.Items.Add("|°°°°°°°°°°°°°°°°°°°°°°°|x")
                                            ListBox1.Items.Add("||°°°°°°°°°°°°°°°°°°°°°||x")
                                            ListBox1.Items.Add("|||°°°°°°°°°°°°°°°°°°°|||x")
                                            ListBox1.Items.Add("||||°°°°°°°°°°°°°°°°°||||x")
                                            ListBox1.Items.Add("|||||°°°°°°°°°°°°°°°|||||x")
                                            ListBox1.Items.Add("||||||°°°°°°°°°°°°°||||||x")
                                            ListBox1.Items.Add("|||||||°°°°°°°°°°°|||||||x")
                                            ListBox1.Items.Add("||||||||°°°°°°°°°||||||||x")
                                            ListBox1.Items.Add("|||||||||°°°°°°°|||||||||x")
                                            ListBox1.Items.Add("||||||||||°°°°°||||||||||x")
                                            ListBox1.Items.Add("|||||||||||°°°|||||||||||x")
                                            ListBox1.Items.Add("||||||||||||°||||||||||||x")
                                            ListBox1.Items.Add("|||||||||||||||||||||||||x")
                                            ListBox1.Items.Add("xxxxxxxxxxxxxxxxxxxxxxxxxx")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Twenty-eight rows, one of them empty. Like the global vertex
                                    ' command, this alone pushes any starting count past 27, so it
                                    ' never triggers the Finally clear.
                                    Case "kjp : ghost"
                                        If index = 0 Then
                                            ListBox1.Items.Add("|°°°°°°°°°°°°°°°°°°°°°°°|x   |   * cell = Aktive the Cell Room")
                                            ListBox1.Items.Add("||°°°°°°°°°°°°°°°°°°°°°||x   |   * fram = Aktive the Frame Border")
                                            ListBox1.Items.Add("|||°°°°°°°°°°°°°°°°°°°|||x   |   * wakeup = Wake Up this Virus")
                                            ListBox1.Items.Add("||||°°°°°°°°°°°°°°°°°||||x   |   * wraper = Aktive the Ghost Wraper")
                                            ListBox1.Items.Add("|||||°°°°°°°°°°°°°°°|||||x   -----------------------------------------")
                                            ListBox1.Items.Add("||||||°°°°°°°°°°°°°||||||x   |   * sleep = Moove the Virus in the Sleeper Cell")
                                            ListBox1.Items.Add("|||||||°°°°°°°°°°°|||||||x   |   * therminate = Remove this Virus from the System")
                                            ListBox1.Items.Add("||||||||°°°°°°°°°||||||||x")
                                            ListBox1.Items.Add("|||||||||°°°°°°°|||||||||x")
                                            ListBox1.Items.Add("||||||||||°°°°°||||||||||x")
                                            ListBox1.Items.Add("|||||||||||°°°|||||||||||x")
                                            ListBox1.Items.Add("||||||||||||°||||||||||||x")
                                            ListBox1.Items.Add("|||||||||||||||||||||||||x")
                                            ListBox1.Items.Add("xxxxxxxxxxxxxxxxxxxxxxxxxx")
                                            ' The String.Empty item shows as a blank row and
                                            ' counts like any other item.
                                            ListBox1.Items.Add(String.Empty)
                                            ListBox1.Items.Add("-> Load Subject : DONE")
                                            ListBox1.Items.Add("-> Loading Matrix : DONE")
                                            ListBox1.Items.Add("-> Aktive Vertex Backdor : DONE")
                                            ListBox1.Items.Add("-> Exec Ghost Programm : DONE")
                                            ListBox1.Items.Add("-> Registry Ghost Virus : DONE")
                                            ListBox1.Items.Add("-> Upload Data Warehouse : DONE")
                                            ListBox1.Items.Add("-> Integrid Ghost in Exist Structure : DONE")
                                            ListBox1.Items.Add("-> Make Sleper Cell : DONE")
                                            ListBox1.Items.Add("-> Make WireFrame : DONE")
                                            ListBox1.Items.Add("-> Make MainFrame : DONE")
                                            ListBox1.Items.Add("********************************************************")
                                            ListBox1.Items.Add("                     VIRUS AKTIVATET                     ")
                                            ListBox1.Items.Add("********************************************************")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' This prints one fixed row and plays the sound. No list item,
                                    ' stored config entry or field is removed.
                                    Case "kjp : delete * ghost"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*THIS PROGRAMM WAS NOT FOUND ON THIS NETZWERK!")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' One fixed row and a sound. Nothing is removed or changed.
                                    Case "kjp : therminate * ghost"
                                        If index = 0 Then
                                            ListBox1.Items.Add("*ACCES DENAIT! THIS IS A SYSTEM ROUTINE PROGRAMM [GHOST]")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If

                                    Case "kjp : vertex * controll -> global -> hall"
                                        ' This command prints three rows, the jump-to-hall block,
                                        ' and plays the sound once.
                                        If index = 0 Then
                                            Dim Therminal As Boolean = False
                                            If Therminal Then
                                                ListBox1.Items.Add("********************************************************")
                                                ListBox1.Items.Add("* Starten der Grafischen Hall Oberfläche Anorexia Net : DONE")
                                                Dim Switz As Boolean = False
                                                If Switz Then


                                                End If

                                                My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                                ListBox1.Items.Add("********************************************************")
                                            Else
                                                Dim Therminall = True
                                                If Therminall Then
                                                    ListBox1.Items.Add("********************************************************")
                                                    ListBox1.Items.Add("*    -> To Hall {Jump to Hall} : DONE")
                                                    ListBox1.Items.Add("*    -> Aktive Hall : DONE")
                                                    My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)


                                                End If
                                            End If
                                        End If

                                    Case "kjp : coode = 6984"
                                        If index = 0 Then
                                            ' The printed number and the stored number are the
                                            ' same literal, so a following current coode query
                                            ' prints exactly the number shown here.
                                            ListBox1.Items.Add("* The New Coode is 6984")
                                            ' This case and the next are the only places that set
                                            ' the code.
                                            CurrentCoode = 6984
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)

                                        End If

                                    Case "kjp : coode = 6943"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* The New Coode is 6943")
                                            ' The value stays until the other coode command
                                            ' replaces it, and no other case, cls included, resets
                                            ' it. For example, 6984 followed by 6943 makes the
                                            ' query print 6943.
                                            CurrentCoode = 6943
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "kjp : current * coode"
                                        If index = 0 Then
                                            ' The integer is joined with &, giving for example "*
                                            ' The Current KJP Coode is : 6984" after "kjp : coode
                                            ' = 6984".
                                            ListBox1.Items.Add("* The Current KJP Coode is : " & CurrentCoode)
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    ' Seven rows of fixed text with one Background play. The form
                                    ' makes no connection here.
                                    Case "connect to : land://galdaro-velvevia.net"
                                        If index = 0 Then
                                            ListBox1.Items.Add("* Connect to land://galdaro-velvevia.net : DONE")
                                            ListBox1.Items.Add("* Download Land Controller : DONE")
                                            ListBox1.Items.Add("* Upload Locale Controller : DONE")
                                            ListBox1.Items.Add("* Link Instanz to land://galdaro-velvevia.net : DONE")
                                            ListBox1.Items.Add("* Resort Local Therminal Matrix : DONE")
                                            ListBox1.Items.Add("* Download Syntax Land Matrix : DONE")
                                            ListBox1.Items.Add("* Check for Logging Informations : DONE")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "serach : Lena Beispiel [*all]"
                                        If index = 0 Then
Begin:
                                            ' Nine rows in total are added: six search rows
                                            ' followed by three result rows, with a single
                                            ' Background play at the end.
                                            ListBox1.Items.Add("*                    -Servers-")
                                            ListBox1.Items.Add("*    -> Serach On land://galdaro-velvevia.net [Lena Beispiel] : DONE")
                                            ListBox1.Items.Add("*    -> Serach On land://holstenhof.de [Lena Beispiel] : DONE")
                                            ListBox1.Items.Add("*                    -Hologramm Index Databases-")
                                            ListBox1.Items.Add("*    -> Serach On Anorexia International Database [Lena Beispiel] : DONE")
                                            ListBox1.Items.Add("*    -> Serach On Weo Database [Lena Beispiel] : DONE")
                                            Dim Value = False
                                            If Value = True Then GoTo Begin
                                            ListBox1.Items.Add("*                    -You Serach Resultats-")
                                            ListBox1.Items.Add("*    -> [Lena Beispiel] was Found on g4 {Velvevia} !!")
                                            ListBox1.Items.Add("*    -> [Lena Beispiel] was Found on g2 {Velvevia} !!")
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case "kjp : shutdown * Lena Beispiel"
                                        If index = 0 Then
Ends:
                                            ' One fixed row. The number inside it is part of the
                                            ' literal, and nothing else in the form reads or
                                            ' refers to it.
                                            ListBox1.Items.Add("* The Hologramm with the Nummer 1004-LB -VALBERIX-313122911 was Shutdown Complete")
                                            Dim Value = False
                                            If Value = True Then GoTo Ends
                                            My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                        End If
                                    Case Else
                                        ' Unmatched lines are split on index. With index at 0 the
                                        ' line goes to the XML lookup below. With index at 1 the
                                        ' Else branch stores the box as configuration instead, so
                                        ' in declare mode a mistyped command is kept as config
                                        ' text rather than reported.
                                        If index = 0 Then
                                            ' The file is read from disk again for every unmatched
                                            ' line, from the wsc folder one level above the
                                            ' program's directory. A missing or malformed file
                                            ' throws, and the general handler below turns that
                                            ' into the controller-shutdown message and a log
                                            ' entry.
                                            Dim doc As XDocument = XDocument.Load(My.Application.Info.DirectoryPath + "\..\wsc\wsc_00C11.xml")
                                            ' A missing element or attribute yields Nothing, which
                                            ' compares unequal to the expected text. A file
                                            ' without root/wireframe/syntaxor/this carrying these
                                            ' class and mode values therefore gives no output and
                                            ' no error.
                                            If doc.<root>.<wireframe>.<syntaxor>.<this>.@class = "therminal-controll" Then
                                                ' In VB, @ on a sequence of elements returns the
                                                ' attribute of the first element only. This check
                                                ' and the class check above therefore both read the
                                                ' first this element under the first syntaxor, and
                                                ' any further this elements in the file are not
                                                ' consulted by them.
                                                If doc.<root>.<wireframe>.<syntaxor>.<this>.@mode = "exec" Then
                                                    Dim value = False

                                                    If value = True Then
                                                        Dim T As Integer
                                                        For Each child In doc.<root>.<wireframe>.<syntaxor>.<this>.Elements()
                                                            T = 1
                                                            MsgBox(T)
                                                            If RichTextBox1.Text = doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(T).@hall Then
                                                                ListBox1.Items.Add(doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(T).@value)
                                                                My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                                            End If
                                                        Next
                                                        T = 0
                                                    End If


                                                    SyncLock Me
                                                        Dim d As Boolean = 0
                                                        If d Then
                                                            While doc.<root>.<wireframe>.<syntaxor>.<this>.Elements() Is doc.<root>.<wireframe>.<syntaxor>.<this>.Elements().Last
                                                                Dim uper = 1
                                                                ListBox1.Items.Add("*Current Index is : " + uper.ToString)
                                                                If RichTextBox1.Text = (doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(uper).@hall.ToString) Then
                                                                    ListBox1.Items.Add(doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(uper).@value.ToString)
                                                                    My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                                                Else
                                                                    ListBox1.Items.Add("*ERROR: System erwarten Gültigen Syntax!")
                                                                    My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                                                    My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                                                End If
                                                            End While
                                                        End If

                                                        SyncLock Me
                                                            Dim Gsync = False
                                                            If Gsync Then
                                                                If True = True Then
                                                                    Dim Gbull = False
                                                                    If Gbull Then
                                                                        For Each child In doc.<root>.<wireframe>.<syntaxor>.<this>.Elements()
                                                                            If doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(ELes).@hall = RichTextBox1.Text Then
                                                                                ListBox1.Items.Add(doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(ELes).@value)
                                                                            End If
                                                                        Next
                                                                    End If
                                                                    Dim Int = doc.<root>.<wireframe>.<syntaxor>.<this>.Elements().Count
                                                                    For ELes = 0 To Int

                                                                        If doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(ELes).@hall = RichTextBox1.Text Then

                                                                            ListBox1.Items.Add(doc.<root>.<wireframe>.<syntaxor>.<this>.<syntax>.ElementAtOrDefault(ELes).@value)
                                                                        End If

                                                                    Next
                                                                End If
                                                            End If
                                                        End SyncLock
                                                    End SyncLock

                                                    SyncLock Me
                                                        If True Then
                                                            Dim Gbull = False
                                                            If Gbull Then
                                                                For Each child In doc.<root>.<wireframe>.<syntaxor>.<this>.Elements()
                                                                    Dim ResZ As String = doc.<root>.<wireframe>.<syntaxor>.<this>.Elements().@hall
                                                                    Dim x As Integer = 0
                                                                    Dim u = ResZ.Length
                                                                    While x < u
                                                                        Dim f As String = ResZ(x)
                                                                        If f = Line Then
                                                                            ListBox1.Items.Add(doc.<root>.<wireframe>.<syntaxor>.<this>.Elements().<syntax>.ElementAtOrDefault(SyntaxIndex).@value)
                                                                        End If
                                                                        Dim Gammla = True
                                                                        If Gammla Then
                                                                            SyntaxIndex = 1
                                                                        End If
                                                                        x += 1
                                                                    End While
                                                                Next
                                                            End If
                                                            Dim Ghammd = False
                                                            If Ghammd Then
                                                                Exit While
                                                            End If
                                                        End If
                                                        Dim fg = True
                                                        If fg = True Then
                                                            Dim Gbull = False
                                                            If Gbull Then
                                                                Exit While
                                                            End If

                                                        End If

                                                    End SyncLock

                                                End If
                                            End If

                                        Else
                                            ' This entry is logged once for each unmatched line
                                            ' handled in declare mode, before anything is stored.
                                            ' DefaultFileLogWriter is the application's file log
                                            ' listener, and each entry is tagged with the category
                                            ' given.
                                            My.Application.Log.DefaultFileLogWriter.WriteLine("The System Modal is Online", "VELVEVIA-THERMINAL")

                                            ' This reads the box as it is now, not the snapshot
                                            ' line. With "alpha" and "beta" pasted in declare
                                            ' mode, both are stored while the first line is
                                            ' handled. The second line then runs again from the
                                            ' snapshot with index at 0 and goes to the normal
                                            ' command lookup.
                                            For Each Itm In RichTextBox1.Lines
                                                ' Empty lines are refused with a log warning and no
                                                ' row. They do not end declare mode, because index
                                                ' is only reset after a line is actually stored.
                                                If Itm = String.Empty Then
                                                    My.Application.Log.DefaultFileLogWriter.WriteLine("Warnung {es wurde versucht nichts als System Config Text zu declarieren} [DIE AKTION WURDE VERWEIGERT]", "VELVEVIA-THERMINAL")
                                                Else
                                                    ' The line is stored exactly as typed, with leading
                                                    ' and trailing spaces kept. The config dump later
                                                    ' shows it with "->" in front and nothing trimmed.
                                                    Valus.Add(Itm)
                                                    ListBox1.Items.Add("CONFIG TEXT ADDET")
                                                    ListBox1.Items.Add("->" & Itm)
                                                    My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                                    My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                                    ' Index returns to 0 after the first stored line,
                                                    ' but this loop still stores the rest of the box.
                                                    ' Declare mode therefore ends with the first Enter
                                                    ' whose unmatched line finds text in the box.
                                                    index = 0
                                                End If
                                            Next
                                        End If
                                End Select
                            Catch ex As InvalidOperationException When Aktive = True
                                ListBox1.Items.Add("* >>ERROR: " & ex.Message)
                                ' When HelpLink is Nothing, & treats it as an empty string, so the
                                ' row then shows only the prefix.
                                ListBox1.Items.Add("* >>HELPLINK: " & ex.HelpLink)

                                My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                            Catch exop As ArgumentNullException
                                SyncLock My.Application.Log.DefaultFileLogWriter
                                    My.Application.Log.DefaultFileLogWriter.WriteLine(exop.Message, "VELVEVIA-CONTROLLER")
                                    Dim Schnassou = False
                                    If Schnassou Then
                                        Continue While
                                    End If
                                End SyncLock
                            Catch ex As Exception
                                ListBox1.Items.Add("*ERROR: The System Controller is Shutdown!")
                                My.Computer.Audio.Play(My.Resources.wireframe_hacker_chomed, AudioPlayMode.Background)
                                SyncLock My.Application.Log.DefaultFileLogWriter
                                    My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "VELVEVIA-CONTROLLER")
                                End SyncLock

                            Finally
                                ' This runs for every non-empty line, matched or not. Each one
                                ' adds a "Finally" entry to the log and leaves the input box
                                ' empty.
                                SyncLock My.Application.Log.DefaultFileLogWriter
                                    My.Application.Log.DefaultFileLogWriter.WriteLine("Finally", "GALDARO-VELVEVIA")
                                End SyncLock
                                'Klosen
                                RichTextBox1.Clear()
                                For Each lin In RichTextBox1.Lines
                                    lin = String.Empty
                                Next
                                RichTextBox1.Text = String.Empty
                                RichTextBox1.SelectAll()
                                RichTextBox1.SelectedText = String.Empty
                                Dim przn As Boolean = True
                                If przn Then
                                    SyncLock Me
                                        If Aktive Then
                                            ' Only an exact count of 27 after a line clears the
                                            ' list. A command that takes the list from 20 straight
                                            ' to 35 rows jumps past 27, and the rows stay until
                                            ' cls or a later exact hit.
                                            If ListBox1.Items.Count = 27 Then
                                                ListBox1.Items.Clear()
                                            End If
                                        End If
                                    End SyncLock
                                End If

                                Dim Schnatta As Boolean = False
                                If Schnatta Then
                                    SyncLock Me
                                        Dim Bum As Boolean = False
                                        If Bum Then
                                            If Aktive Then
                                                Aktive = True
                                            End If

                                        End If
                                    End SyncLock
                                End If
                            End Try
                        End If
                    Next

                    ' The shift binds tighter than the comparison, so this reads (Count >> 28) <>
                    ' 0. That is true only from 2^28 = 268,435,456 items upward, so for any
                    ' realistic list the items stay in place.
                    If ListBox1.Items.Count >> 28 <> 0 Then
                        ListBox1.Items.Clear()
                    End If
                    ' The pass ends after all lines are handled; a new pass needs another Enter.
                    Exit While
                End If
            Catch ex As Exception
                ' This handler is reached only for errors outside the per-line Try, including ones
                ' thrown from a Finally block. The message goes to the log with no row and no
                ' sound. The Exit While that follows then ends the pass, so later lines of the
                ' snapshot are not handled.
                My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "VELVEVIA-THERMINAL")
            End Try

            Exit While
        End While
    End Sub
End Class
