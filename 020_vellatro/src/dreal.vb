''' <summary>Enters a new person (a dreal_trigger) and stores it in dbo.gov_names; strafakten shows it once reloaded.</summary>
Public Class dreal

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim person As New dreal_trigger With {.Name = NameTextBox.Text, .Nachname = NachnameTextBox.Text,
                                              .InternalNummber = InternalNummberTextBox.Text, .Bild = BildTextBox.Text}
        Dim names As New govermant_poeple.gov_namesDataTable
        names.Rows.Add(Nothing, person.Name, person.Nachname, person.InternalNummber, person.Bild)
        Using adapter As New govermant_poepleTableAdapters.gov_namesTableAdapter
            adapter.Update(names)
        End Using
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
