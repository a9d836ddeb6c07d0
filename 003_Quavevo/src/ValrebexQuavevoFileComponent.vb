Imports System.IO
Imports System.Web

<System.Drawing.ToolboxBitmap(GetType(ValrebexQuavevoFileComponent), "VelveviaTB.bmp")>
Public Class ValrebexQuavevoFileComponent
    Inherits QuavevoCoreComponent

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every public operation takes this lock. Monitor locks are re-entrant, so the nested calls to
    ''' SaveUndoState and ClonePages under the same lock on one thread do not block.
    ''' </summary>
    Protected SyncRoot As Object = New Object

    <ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Protected File As System.IO.Stream

    ''' <summary>
    ''' Diese Kennung dient lediglich dazu Dateien vom Typ Valrebex Quavevo zu Identifizieren.
    ''' Somit lassen sich klare Grenzen über die Gültigkeit der Dateien erreichen.
    ''' </summary>
    ''' <remarks></remarks>
    Private _ValrebexQuavevoTypeIdentifire As Integer = 2147
    ''' <summary>
    ''' Written right after the magic bytes by Create, and replaced by the value read in Parse, so a
    ''' loaded component carries the identifier found in its file.
    ''' </summary>
    <ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property ValrebexQuavevoTypeIdentifire() As Integer
        Get
            Return _ValrebexQuavevoTypeIdentifire
        End Get
        Set(ByVal value As Integer)
            _ValrebexQuavevoTypeIdentifire = value
        End Set
    End Property
    ''' <summary>
    ''' Each entry is a full deep copy of all pages. The stacks hold snapshots, never the live page
    ''' objects.
    ''' </summary>
    Protected UndoStack As New Stack(Of List(Of ValrebexQuavevoWhitePage))
    Protected RedoStack As New Stack(Of List(Of ValrebexQuavevoWhitePage))
    ''' <summary>
    ''' Set only by LoadFile. It stays Nothing for components created any other way, and then
    ''' ResetToInitialState does nothing.
    ''' </summary>
    Protected InitialState As List(Of ValrebexQuavevoWhitePage)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If container IsNot Nothing Then
            container.Add(Me)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        '//Nichts anderes
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            Dim _do As Boolean = disposing AndAlso components IsNot Nothing
            If _do Then
                ' Disposing the container also disposes every page that was added to it.
                components.Dispose()
                File?.Close()
                File?.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
            File = Nothing
        End Try
    End Sub

    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub
    ''' <summary>
    ''' Pages are the page components held in the container, in the order they were added. Create
    ''' writes them in this order, and a page that is removed and added again moves to the end.
    ''' </summary>
    Protected ReadOnly Property Pages() As IEnumerable(Of ValrebexQuavevoWhitePage)
        Get
            Return components.Components.OfType(Of ValrebexQuavevoWhitePage)()
        End Get
    End Property
#Region "Dateiverarbeitung"
    ''' <summary>
    ''' Lädt eine Datei des Typs Valrebex Quavevo. Eine ArgumentException
    ''' wird ausgelöst, wenn der Dateiname nicht angegeben oder nicht vorhanden ist.
    ''' Eine FileNotFound Exception wird ausgelöst, wenn die Datei nicht gefunden wurde.
    ''' </summary>
    ''' <param name="FileName">Vollständiger Dateiname</param>
    ''' <returns>Eine Neue Valrebex Quavevo Datei Instanz.</returns>
    ''' <remarks></remarks>
    Public Shared Function LoadFile(ByVal FileName As String) As ValrebexQuavevoFileComponent
        ' In Visual Basic, comparing a string with Nothing treats Nothing as empty, so both a null
        ' and an empty name end up here.
        If FileName = Nothing Then
            Throw New ArgumentException("FileName nicht angegeben!", "FileName")
        ElseIf Not System.IO.File.Exists(FileName) Then
            Throw New FileNotFoundException("Die zu ladende Datei konnte nicht gefunden werden!", _
                                            FileName, _
                                            New ArgumentException("Ungülige Eingabe", "FileName"))
        Else
            Dim j As New ValrebexQuavevoFileComponent
            SyncLock j.SyncRoot

                j.File = New FileStream(FileName, FileMode.OpenOrCreate, FileAccess.ReadWrite)
                ' Parse leaves this stream open, so the component can save or serve it later.
                j.Parse()
                ' The loaded pages become the first undo snapshot. InitialState gets its own copy,
                ' so later edits and undo steps cannot alter it.
                j.SaveUndoState()
                j.InitialState = j.ClonePages(j.Pages.ToList)
                Return j
            End SyncLock
        End If
    End Function

    ''' <summary>
    ''' Schreibt die eigentlichen Dateiinhalte im eingestellten Character Encoding in die Datei<br/>
    ''' Wenn keine Inhalte vorhanden sind, muss die Datei mit <b>File.Close()</b> geschlossen werden.<br/>
    ''' Die Datei wird nicht geschlossen, wenn über den Konstruktor die Datei bereits geöffnet wurde.
    ''' </summary>
    Public Sub SaveFile()
        Me.Create()
    End Sub

    ''' <summary>
    ''' Erstellt eine neue Datei unter festgelegten Namen.
    ''' Die Extension .jh wird hinzugefügt.
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <remarks></remarks>
    Public Sub SaveFile(ByVal FileName As String)
        If FileName = Nothing Then
            Throw New ArgumentException("FileName nicht angegeben!", "FileName")
        End If
        File?.Close()
        File = New FileStream(FileName, FileMode.OpenOrCreate, FileAccess.ReadWrite)
        SaveFile()
    End Sub
    ''' <summary>
    ''' Diese Methode greift nur auf die angegebene Klassenstruktur zu und nicht auf Dateiinhalte
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub Create()
        SyncLock SyncRoot
            ' File layout: ASCII "JH", then the Int32 identifier, then one header entry per page
            ' (Int32 key byte count, UTF-8 key, Int32 type, Int32 offset, Int32 length), then all
            ' page bytes back to back. BinaryWriter writes the Int32 values little-endian.
            Dim headermagic = System.Text.Encoding.ASCII.GetBytes("JH")
            ' p.Data is the byte list of the base class even for text and image pages, because
            ' Data is shadowed there, not overridden.
            Dim data As New List(Of Tuple(Of String, Integer, Byte()))
            For Each p As ValrebexQuavevoWhitePage In Pages
                data.Add(Tuple.Create(Of String, Integer, Byte())(p.Key, p.Type, p.Data.ToArray))
            Next
            '//Ausgehende Bytes für zu erstellende Datei
            Dim stream As New MemoryStream
            Dim header As New List(Of ValrebexQuavevoFileComponent.HeaderEntry)
            ' Offsets count from the start of the data block, not from the start of the file.
            ' Example: pages of 3 and 5 bytes get offsets 0 and 3 and an 8-byte data block.
            Dim offset As Integer = 0
            '//Für jede Page
            For Each i As Tuple(Of String, Integer, Byte()) In data
                ' The key length written is the UTF-8 byte count, not the character count. "Größe"
                ' has 5 characters but 7 bytes, so its header entry takes 16 + 7 = 23 bytes.
                Dim key As String = i.Item1
                Dim t As Integer = i.Item2
                Dim p As Byte() = i.Item3

                '//Daten in Rückgabe einsetzen
                header.Add(New HeaderEntry() With _
                        {
                            .Name = key,
                            .Type = t,
                            .Offset = offset,
                            .Length = p.Length
                        })

                stream.Write(p, 0, p.Length)

                '//Nächster offset
                offset = offset + p.Length
            Next
            ' The whole file is rewritten; File stays open, so it can be saved or served again.
            File.SetLength(0)
            Using writer As New BinaryWriter(File, System.Text.Encoding.UTF8, True)
                '//Metadaten
                writer.Write(headermagic)
                writer.Write(ValrebexQuavevoTypeIdentifire)
                '//Eigentliche Daten
                For Each p As HeaderEntry In header
                    '//Erstellt die Pagekey Bytes
                    Dim pagekeys() As Byte = System.Text.Encoding.UTF8.GetBytes(p.Name)
                    '//Seitennamengröße
                    writer.Write(pagekeys.Length)
                    '//Seitenname
                    writer.Write(pagekeys)
                    '//Typ
                    writer.Write(p.Type)
                    '//Offset
                    writer.Write(p.Offset)
                    '//Seitenlänge
                    writer.Write(p.Length)
                Next
                '//Die eigentlichen Bytes anfügen
                writer.Write(stream.ToArray)
            End Using

        End SyncLock
    End Sub
    ''' <summary>
    ''' One header record. On disk it is an Int32 key byte count and the key bytes, then Type,
    ''' Offset and Length as Int32.
    ''' </summary>
    Protected Structure HeaderEntry
        Dim Name As String
        Dim Type As Integer
        Dim Offset As Integer
        Dim Length As Integer
    End Structure

    ''' <summary>
    ''' Diese Methode greift nur auf die angegebene Klassenstruktur zu und nicht auf Dateiinhalte.
    ''' Die Datei bleibt danach offen, damit sie wieder gespeichert werden kann.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub Parse()
        SyncLock SyncRoot

            ' Existing pages are not cleared, so parsed pages are added to whatever the container
            ' already holds.
            Dim details As New List(Of HeaderEntry)

            '//Handle offnen und dann lesen
            Using reader As New BinaryReader(File, System.Text.Encoding.UTF8, True)

                '//Sind die Daten korrekt?
                '//Kann das <b>magic</b> Byte-array in das Encoding umgewandelt werden?
                Dim streamheadermagic As String = System.Text.Encoding.ASCII.GetString(reader.ReadBytes(2))

                ' On a magic mismatch the method returns without adding any pages. LoadFile still
                ' returns a component, just an empty one.
                If Not streamheadermagic = "JH" Then

                    Console.WriteLine("Ungültige Datei: Magic Bytes stimmen nicht überein.")
                    Exit Sub
                End If
                ValrebexQuavevoTypeIdentifire = reader.ReadInt32
                ' The header carries no entry count. Entries are read until the last entry read
                ' ends the file, a length prefix is negative or larger than what remains, the
                ' stream runs out, or fewer than 4 bytes are left.
                Do While File.Position < File.Length
                    Try
                        Dim len As Integer = reader.ReadInt32
                        If len < 0 OrElse len > File.Length - File.Position Then
                            Exit Do
                        End If
                        Dim bytes_string As Byte() = reader.ReadBytes(len)
                        Dim s As String = System.Text.Encoding.UTF8.GetString(bytes_string)
                        Dim typeid As Integer = reader.ReadInt32
                        Dim offset As Integer = reader.ReadInt32
                        Dim length As Integer = reader.ReadInt32
                        details.Add(New HeaderEntry With {.Name = s, .Type = typeid, .Offset = offset, .Length = length})
                        ' The last entry's page ends the data block, which ends the file.
                        If File.Length - File.Position = CLng(offset) + length Then Exit Do
                    Catch ex As EndOfStreamException
                        Exit Do
                    End Try
                    ' Fewer than 4 remaining bytes cannot hold the next length prefix.
                    If File.Position + 4 > File.Length Then
                        Exit Do
                    End If
                Loop
                ' Wherever the header loop stopped is taken as the start of the data block, and
                ' every offset is added to it.
                Dim headeroffset As Long = File.Position
                For Each detail As HeaderEntry In details
                    ' Entries with a negative offset or length are skipped and create no page.
                    If detail.Offset < 0 OrElse detail.Length < 0 Then
                        Continue For
                    End If
                    Dim start As Long = headeroffset + detail.Offset
                    File.Seek(start, SeekOrigin.Begin)
                    ' A page that runs past the end of the file is cut short instead of failing.
                    ' Example: start 100, length 50 and file length 120 give 20 bytes. A start
                    ' beyond the end gives 0 bytes.
                    Dim available As Long = Math.Max(0L, File.Length - start)
                    Dim refc As Byte() = reader.ReadBytes(CInt(Math.Min(CLng(detail.Length), available)))
                    Dim refcollection As New ValrebexQuavevoWhitePage
                    refcollection.Key = detail.Name
                    ' Type ids not defined in ValrebexQuavevoEntityType are stored as Undefined.
                    If [Enum].IsDefined(GetType(ValrebexQuavevoEntityType), detail.Type) Then
                        refcollection.Type = detail.Type
                    Else
                        refcollection.Type = ValrebexQuavevoEntityType.Undefined
                    End If
                    refcollection.Data = New List(Of Byte)
                    refcollection.Data.AddRange(refc)
                    components.Add(refcollection)

                Next
            End Using


        End SyncLock
    End Sub

#End Region

#Region "Daten"

    Public Sub UpdateOrAddWhitePage(ByVal key As String, ByVal typ As Integer, ByVal data As Byte())
        SyncLock SyncRoot
            ' The snapshot is taken before the change, so Undo returns to the state before this
            ' call. Any change also empties the redo history.
            SaveUndoState()
            '//Aktuelle Seitencollection durchlesen und auf eine Page mit passendem Key stoßen
            Dim get_current_page As ValrebexQuavevoWhitePage = Pages.FirstOrDefault(Function(p) p.Key = key)
            ' Only the first page with this key is updated; any further pages with the same key
            ' are left alone.
            If get_current_page IsNot Nothing Then

                '//Gibt es eine Page?
                '//Setze den Typ
                get_current_page.Type = typ
                '//Infügt die Daten der Page hinzu
                get_current_page.Data = New Collections.Generic.List(Of Byte)(data)
            Else
                '//Keine Page gefunden (Es gibt noch keine Page mit diesem Key)
                '//Erstelle eine Neue Page
                Me.components.Add(New ValrebexQuavevoWhitePage With {
                                  .Key = key,
                                  .Type = typ,
                                  .Data = New Collections.Generic.List(Of Byte)(data)
                                })
            End If
        End SyncLock
    End Sub
    ''' <summary>
    ''' Aktualisiert oder Fügt dem Seitenarray ein neues Element hinzu.<br/>
    ''' Existent = Überschreiben, Nicht-Existent = Add
    ''' </summary>
    ''' <param name="key">Ein eindeutiger Schlüssel.<br/>
    ''' Es werden maximal 255 Zeichen unterstützt.
    ''' </param>
    ''' <param name="data">Die Daten.<br/>
    ''' Wird automatisch zu Byte-Array konvertiert.
    ''' </param>
    ''' <remarks></remarks>
    Public Sub UpdateOrAddWhitePage(ByVal key As String, ByVal data As String)
        SyncLock SyncRoot
            SaveUndoState()
            '//Aktuelle Seitencollection durchlesen und auf eine Page mit passendem Key stoßen
            Dim get_current_page As ValrebexQuavevoWhitePage = Pages.FirstOrDefault(Function(p) p.Key = key)
            If get_current_page IsNot Nothing Then
                '//Gibt es eine Page?
                get_current_page.Type = ValrebexQuavevoEntityType.Text
                get_current_page.Data = System.Text.Encoding.UTF8.GetBytes(data).ToList
            Else
                '//Keine Page gefunden (Es gibt noch keine Page mit diesem Key)
                '//Erstelle eine Neue Page
                Me.components.Add(New WhitePageText With {
                                  .Key = key,
                                  .Data = data
                                })
            End If
        End SyncLock
    End Sub

    Public Sub UpdateOrAddWhitePage(ByVal key As String, ByVal data As Drawing.Image)
        SyncLock SyncRoot
            SaveUndoState()
            '//Aktuelle Seitencollection durchlesen und auf eine Page mit passendem Key stoßen
            Dim get_current_page As ValrebexQuavevoWhitePage = Pages.FirstOrDefault(Function(p) p.Key = key)
            If get_current_page IsNot Nothing Then
                '//Gibt es eine Page?
                get_current_page.Type = ValrebexQuavevoEntityType.Image
                get_current_page.Data = DirectCast(New WhitePageImage With {.Data = data}, ValrebexQuavevoWhitePage).Data
            Else
                '//Keine Page gefunden (Es gibt noch keine Page mit diesem Key)
                '//Erstelle eine Neue Page
                Me.components.Add(New WhitePageImage With {
                                  .Key = key,
                                  .Data = data
                                })
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' When the key is new, the given page object itself is stored. When the key exists, the stored
    ''' page takes page.Data by reference, so later changes to that list show up in the stored page.
    ''' </summary>
    Public Sub UpdateOrAddWhitePage(ByVal page As ValrebexQuavevoWhitePage)
        SyncLock SyncRoot
            SaveUndoState()
            Dim get_current_page As ValrebexQuavevoWhitePage = Pages.FirstOrDefault(Function(p) p.Key = page.Key)
            If get_current_page IsNot Nothing Then
                '//Setze den Typ
                get_current_page.Type = page.Type
                '//Infügt die Daten der Page hinzu
                get_current_page.Data = page.Data
            Else
                Me.components.Add(page)
            End If

        End SyncLock
    End Sub

    ''' <summary>
    ''' Entfernt eine Seite mit diesem Namen.
    ''' Seiten mit selbem Key und verschiedenem Typ key-beding.
    ''' </summary>
    ''' <param name="key"></param>
    ''' <returns>True - Falls Seite erfolgreich entfernt wurde. False - Falls Seite nicht gefunden wurde.</returns>
    ''' <remarks></remarks>
    Public Function RemoveWhitePage(ByVal key As String) As Boolean
        SyncLock SyncRoot
            ' A snapshot is pushed even when no page matches, so an Undo after a failed removal
            ' restores an identical state.
            SaveUndoState()
            '//Aktuelle Seitencollection durchlesen und auf eine Page mit passendem Key stoßen
            Dim get_current_page As ValrebexQuavevoWhitePage = Pages.FirstOrDefault(Function(p) p.Key = key)
            If get_current_page IsNot Nothing Then '//Gibt es eine Page?
                Me.components.Remove(get_current_page)
                Return True
            Else
                Return False
            End If
        End SyncLock
    End Function

    ''' <summary>
    ''' Listet alle Keys.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ListAllWhitePageKeys() As List(Of String)
        SyncLock SyncRoot
            ' A new list is returned, so changing it does not affect the pages.
            Dim result As New List(Of String)
            For Each s In Me.Pages
                result.Add(s.Key)
            Next
            Return result
        End SyncLock
    End Function
#End Region

#Region "Undo / Redo"
    ''' <summary>Speichert den aktuellen Zustand der Ressourcen im Undo-Stack.</summary>
    Protected Sub SaveUndoState()
        SyncLock SyncRoot
            ' Zustand speichern
            UndoStack.Push(Me.ClonePages(Me.Pages.ToList))
            ' Any new change drops the redo history.
            RedoStack.Clear()
        End SyncLock
    End Sub
    ''' <summary>Macht die letzte Änderung an den Ressourcen rückgängig.</summary>
    Public Function Undo() As Boolean
        SyncLock SyncRoot
            If UndoStack.Count > 0 Then
                ' Aktuellen Zustand wieder herstellen und in Redo-Stack ablegen
                RedoStack.Push(Me.ClonePages(Me.Pages.ToList))
                Me.RestorePages(UndoStack.Pop())
                Return True
            Else
                Return False
            End If
        End SyncLock
    End Function
    ''' <summary>Stellt die zuletzt wiederhergestellten Änderungen an den Ressourcen (durch <see cref="M:Undo()" />) erneut her.</summary>
    Public Function Redo() As Boolean
        SyncLock SyncRoot
            If RedoStack.Count > 0 Then
                ' Wiederhergestellten Zustand wieder herstellen und in Undo-Stack ablegen
                UndoStack.Push(Me.ClonePages(Me.Pages.ToList))
                Me.RestorePages(RedoStack.Pop())
                Return True
            Else
                Return False
            End If
        End SyncLock
    End Function
    ''' <summary>Kopiert die Ressourcen.</summary>
    Protected Function ClonePages(ByVal pages As List(Of ValrebexQuavevoWhitePage)) As List(Of ValrebexQuavevoWhitePage)
        SyncLock SyncRoot
            Dim list As New List(Of ValrebexQuavevoWhitePage)
            For Each r As ValrebexQuavevoWhitePage In pages
                ' The byte lists are copied, so snapshots share no data with live pages. The
                ' copies are plain ValrebexQuavevoWhitePage objects, so after Undo, Redo or a
                ' reset, text and image pages come back as base pages holding the same bytes. Data
                ' must not be Nothing.
                list.Add(New ValrebexQuavevoWhitePage With {.Key = r.Key, .Type = r.Type, .Data = New List(Of Byte)(r.Data)})
            Next
            Return list
        End SyncLock
    End Function
    ''' <summary>Setzt die Bearbeitung zurück.</summary>
    Public Sub ResetToInitialState()
        SyncLock SyncRoot
            If InitialState IsNot Nothing Then
                ' Aktuellen Zustand speichern und Ressourcen zurücksetzen
                Me.SaveUndoState()
                ' InitialState is cloned before restoring, so it stays unchanged across repeated
                ' resets.
                Me.RestorePages(Me.ClonePages(Me.InitialState))
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' This is the underlying stream itself, not a copy.
    ''' </summary>
    Public ReadOnly Property Stream As System.IO.Stream
        Get
            Return File
        End Get
    End Property


    ''' <summary>Stellt die Pages wieder her.</summary>
    Protected Sub RestorePages(ByVal pages As List(Of ValrebexQuavevoWhitePage))
        SyncLock SyncRoot
            ' ToList takes the full page set before removal starts, so removing pages does not
            ' disturb the enumeration.
            For Each r_remove As ValrebexQuavevoWhitePage In Me.Pages.ToList
                Me.components.Remove(r_remove)
            Next

            For Each r_add As ValrebexQuavevoWhitePage In pages
                Dim new_resource As New ValrebexQuavevoWhitePage With _
                    {
                        .Key = r_add.Key,
                        .Type = r_add.Type,
                        .Data = New List(Of Byte)(r_add.Data)
                    }
                Me.components.Add(new_resource)
            Next
        End SyncLock
    End Sub

#End Region


    Public Sub GetWebResponse(ByVal webcontext As HttpContext)
        SyncLock SyncRoot
            ' Streams that cannot seek are skipped, because the position must be reset and then
            ' restored.
            If File.CanSeek Then
                Dim position As Long = File.Position
                Try
                    ' Position is set to 0 so the whole file is sent; the old position is put back
                    ' in the Finally block.
                    File.Position = 0
                    If webcontext.Response.IsClientConnected Then
                        webcontext.Response.ContentType = "jnniferquavevo/jh"
                        File.CopyTo(webcontext.Response.OutputStream)
                        ' Response.End ends the request by throwing ThreadAbortException; the
                        ' Finally block still runs.
                        webcontext.Response.End()
                    End If
                Finally
                    File.Position = position
                End Try
            End If
        End SyncLock
    End Sub

    Public Sub GetWebResponse(ByVal webapplication As HttpApplication)
        GetWebResponse(webapplication.Context)
    End Sub

End Class
