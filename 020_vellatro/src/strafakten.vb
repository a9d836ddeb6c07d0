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

    ''' <summary>
    ''' Mono's CurrencyManager keeps its position when its list is swapped for another: when the next person has fewer
    ''' entries than the row a grid stands on, the grid then ends the edit of a row past the end of the new list
    ''' (IndexOutOfRangeException "list position") and the person is not shown. Before the entry lists are swapped, their
    ''' positions are put before the first row here (no public member sets -1); Windows sets the position itself.
    ''' </summary>
    Private Sub Gov_namesBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gov_namesBindingSource.CurrentChanged
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        Dim position = GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        position.SetValue(Me.GovnamesgovtypesBindingSource.CurrencyManager, -1)
        position.SetValue(Me.GovnamesgovstrafenBindingSource.CurrencyManager, -1)
    End Sub
End Class
