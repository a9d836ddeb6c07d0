' Collects a behaviour-analysis entry on a form, requires every text field to be non-empty, and
' writes the entry to a file the user picks. OK runs Precheck2E, which checks the fields in a
' fixed order, stops at the first empty one and reports it through FieldError. Only when every
' field passes does it call ErstelleVerhanltensanalyse2E. That method reads a setting through
' LocalController, which the Load handler takes from the MDI parent, so the form must be loaded
' inside such a parent before OK is pressed. On success the filled data object is serialized and
' written, DialogResult becomes OK, and the form closes.
Option Explicit On
Imports System.IO.Directory
Imports Quavevo.QuavevoToolset
Imports Quavevo.Valrebex.Public

Public Class Verhaltensanalyse_NewEntry

    ''' <summary>
    ''' The button does not set DialogResult itself, so the form closes only if Precheck2E completes
    ''' the save.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Precheck2E()
    End Sub

    ''' <summary>
    ''' Closes without validating or writing, so any typed text is discarded.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each check compares only against String.Empty, so a field holding just spaces passes. The
    ''' nesting reports only the first empty field in form order. For example, with va_zu filled and
    ''' trigger empty, the message names the trigger field and no later field is checked.
    ''' </summary>
    Protected Sub Precheck2E()

        If Me.va_zu.Text <> String.Empty Then
            If Me.trigger.Text <> String.Empty Then
                If Me.trigger_factors.Text <> String.Empty Then
                    If Me.minds.Text <> String.Empty Then
                        If Me.emothions.Text <> String.Empty Then
                            If Me.physical_reaction.Text <> String.Empty Then
                                If Me.problem_behavior.Text <> String.Empty Then
                                    If Me.q_shortly.Text <> String.Empty Then
                                        If Me.q_longly.Text <> String.Empty Then
                                            If Me.trigger_situation_change.Text <> String.Empty Then
                                                If Me.minify_factors.Text <> String.Empty Then
                                                    If Me.else_reaction.Text <> String.Empty Then
                                                        If Me.q_helpers.Text <> String.Empty Then
                                                            If Me.peergroup1.Text <> String.Empty Then
                                                                If Me.peergroup2.Text <> String.Empty Then
                                                                    If Me.peergroup3.Text <> String.Empty Then
                                                                        If Me.aproved_from.Text <> String.Empty Then
                                                                            ' The result is set to OK only after the file is
                                                                            ' written. The form stays open if the save dialog is
                                                                            ' cancelled or the configuration check fails.
                                                                            ErstelleVerhanltensanalyse2E()
                                                                            If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
                                                                                Me.Close()
                                                                            End If
                                                                        Else
                                                                            FieldError("Abgenommen von")
                                                                        End If
                                                                    Else
                                                                        ' The & operator turns the integer into text and
                                                                        ' appends it to the label, so the three peer-group
                                                                        ' fields share one label that differs only in its
                                                                        ' number.
                                                                        FieldError("Teilnehmer der Bezugsgruppe (Feld " & 3)
                                                                    End If
                                                                Else
                                                                    FieldError("Teilnehmer der Bezugsgruppe (Feld " & 2)
                                                                End If
                                                            Else
                                                                FieldError("Teilnehmer der Bezugsgruppe (Feld " & 1)
                                                            End If
                                                        Else
                                                            FieldError("Welche Konsequenzen helfen mir in Zukunft, das Problemverhalten zu reduzieren?")
                                                        End If
                                                    Else
                                                        FieldError("Wie kann ich zukünftig anders reagieren?")
                                                    End If
                                                Else
                                                    FieldError("Wie verringere ich diese Anfälligkeitsfaktoren?")
                                                End If
                                            Else
                                                FieldError("Wie hätte ich die Situation verändern können?")
                                            End If
                                        Else
                                            FieldError("Langfristig")
                                        End If
                                    Else
                                        FieldError("Kurzfristig")
                                    End If
                                Else
                                    FieldError("Problemverhalten")
                                End If
                            Else
                                FieldError("Körperliche Reaktion")
                            End If
                        Else
                            FieldError("Gefühle")
                        End If
                    Else
                        FieldError("Gedanken")
                    End If
                Else
                    FieldError("Anfälligkeitsfaktoren")
                End If
            Else
                FieldError("Konkreter Auslöser/Reiz für das Problemverhalten")
            End If
        Else
            FieldError("Verhaltensanalyse Zu")
        End If

    End Sub

    ''' <summary>
    ''' The entry is built and written only when the configured provider key equals the expected
    ''' text. Any other value shows the configuration error and leaves DialogResult unchanged.
    ''' </summary>
    Protected Sub ErstelleVerhanltensanalyse2E()
        ' LocalController must already have been assigned by the Load handler, because this lookup
        ' reads from it.
        Dim theconfig As String = LocalController.Value("sk-ad.haus2.2e.dbt.saveproviver_va")
        If theconfig = "2E_FileJSON_FileProvier" Then

            ' If the user cancels the file dialog, nothing is written and the form stays open for
            ' another try.
            If Me.skFileSaver.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Control names and property names do not match one-to-one by wording. For
                ' example, trigger fills ReizFuerProblemVerhalten and q_helpers fills
                ' ZukunftHilfreicheKonsequenzenVeraenderung, so check this mapping when adding or
                ' renaming a field.
                Dim da As New DataObjectVerhaltensanalyse2E
                da.AbgenommenVon = Me.aproved_from.Text
                da.Gedaken = Me.minds.Text
                da.Gefuele = Me.emothions.Text
                da.AndersReagieren = Me.else_reaction.Text
                da.KoerperlicheReaktion = Me.physical_reaction.Text
                da.Problemverhalten = Me.problem_behavior.Text
                da.ReizFuerProblemVerhalten = Me.trigger.Text
                da.AnfealligkeitsFaktoren = Me.trigger_factors.Text
                da.VerhaltensanaylseZu = Me.va_zu.Text
                da.KonsequenzenKurzfristig = Me.q_shortly.Text
                da.KonsequzenzenLangfristig = Me.q_longly.Text
                da.ZukunftHilfreicheKonsequenzenVeraenderung = Me.q_helpers.Text
                da.SituationVerändern = Me.trigger_situation_change.Text
                da.AnfaeligkeitsfaktorenVerginern = Me.minify_factors.Text
                da.Bezugsgruppe1 = Me.peergroup1.Text
                da.Bezugsgruppe2 = Me.peergroup2.Text
                da.Bezugsgruppe3 = Me.peergroup3.Text



                ' The text comes from the generic SerializeObject applied to the data object.
                ' Passing False for append overwrites any existing file at the chosen path instead
                ' of adding to it.
                My.Computer.FileSystem.WriteAllText(Me.skFileSaver.FileName, SerializeObject(Of DataObjectVerhaltensanalyse2E)(da), False)
                ' For a form shown with ShowDialog, assigning a result other than None already
                ' ends the modal loop. The explicit Close in Precheck2E also covers a form
                ' displayed without ShowDialog.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            End If

        Else
            ' The shared application name is used as the message box title, unlike FieldError,
            ' which uses a fixed title.
            MessageBox.Show("Die Konfiguration für das Bravidex Weldedex Modul ist fehlerhaft!", ValrebexQuavevoApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    Private Sub Verhaltensanalyse_NewEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CObj makes the Controller access late-bound, so a parent without that member fails only
        ' at run time. The result is then cast to QuavevoController.
        LocalController = CType(CObj(Me.MdiParent).Controller, QuavevoController)
    End Sub

    ''' <summary>
    ''' Only informs the user: it returns nothing and sets no state, so Precheck2E simply ends after
    ''' calling it and the form stays open.
    ''' </summary>
    Protected Sub FieldError(ByVal Field As String)
        MessageBox.Show(String.Format("Das Feld {0} muss ausgefüllt werden!", Field), "2E DBT-Verhaltensanalyse", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
    End Sub
End Class
