''' <summary>
''' Form for editing parent rows and their related member rows held in one dataset. On load it fills
''' the member table, then the parent table, and rebinds the grid to the relation's binding source.
''' Saving runs the form's validation, calls MonoBinding.WriteFocused, ends the pending edit, then
''' writes every table through the table adapter manager.
''' </summary>
Public Class delphinariat_manager

#Region " Windows Form Designer generated code "

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting DialogResult before Close lets a caller that showed the form modally see OK.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

#End Region

    Private Sub Ixlano_delphinariatsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ixlano_delphinariatsBindingNavigatorSaveItem.Click
        Me.Validate()
        MonoBinding.WriteFocused(Me)
        ' EndEdit commits the row still being edited into the table, so UpdateAll below includes
        ' it.
        Me.Ixlano_delphinariatsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Delphinarait_manager_elvizo)

    End Sub

    Private Sub delphinariat_manager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The member rows are filled before the parent rows.
        Me.Ixlano_delphinariatMembersTableAdapter.Fill(Me.Delphinarait_manager_elvizo.ixlano_delphinariatMembers)
        Me.Ixlano_delphinariatsTableAdapter.Fill(Me.Delphinarait_manager_elvizo.ixlano_delphinariats)
        ' Mono's grid matches its columns to the member fields only when it binds, which it did before the
        ' fill, while the relation had no parent row to list; binding it again matches them.
        Me.DataGridView1.DataSource = Nothing
        Me.DataGridView1.DataSource = Me.HfsdelphinariatshfsdelphinariatMembersBindingSource

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' The navigator's add-new click also passes the form to MonoBinding.WriteFocused.
        MonoBinding.WriteFocused(Me)
    End Sub

    Private Sub Ixlano_delphinariatsBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles Ixlano_delphinariatsBindingSource.ListChanged
        ' Every list change, with its event data, is handed to MoveToAdded together with the
        ' binding source.
        MonoBinding.MoveToAdded(Me.Ixlano_delphinariatsBindingSource, e)
    End Sub
End Class
