Public Class strafakten

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Gov_namesBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.Gov_namesBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Govermant_poeple)

    End Sub

    Private Sub strafakten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each adapter clears its table before filling, so a repeated Fill reloads rather than
        ' appends.
        Me.Gov_strafenTableAdapter.Fill(Me.Govermant_poeple.gov_strafen)
        Me.Gov_typesTableAdapter.Fill(Me.Govermant_poeple.gov_types)
        Me.Gov_namesTableAdapter.Fill(Me.Govermant_poeple.gov_names)
        Me.Gov_namesTableAdapter.Fill(Me.Govermant_poeple.gov_names)
        Me.Gov_namesTableAdapter.Fill(Me.Govermant_poeple.gov_names)
        ' Mono's grid matches its columns to the entry fields only when it binds, which it did before the
        ' fill, while the relation had no parent row to list; binding it again matches them.
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.DataSource = Me.GovnamesgovtypesBindingSource

    End Sub

    Private Sub Gov_namesBindingNavigatorSaveItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.Gov_namesBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Govermant_poeple)
    End Sub

    ''' <summary>
    ''' Validate and EndEdit commit pending control and row edits before saving; the manager holds
    ''' the adapters of gov_names, gov_types and gov_strafen.
    ''' </summary>
    Private Sub Gov_namesBindingNavigatorSaveItem_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gov_namesBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.Gov_namesBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Govermant_poeple)
    End Sub

    ''' <summary>
    ''' The navigator's AddNewItem is Nothing, so no row is added here; a dreal form opens instead,
    ''' as an MDI child of this form's parent if there is one.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        If Not Me.MdiParent Is Nothing Then
            Dim frm As New dreal
            frm.MdiParent = Me.MdiParent
            frm.Show()
            frm.Focus()
        Else
            Dim frm As New dreal
            frm.Show()
            frm.Focus()
        End If
    End Sub
End Class
