''' <summary>
''' Lets the user browse and edit Delphinariats rows of the Dakota dataset. Loading fills the table.
''' Saving validates, calls MonoBinding.WriteFocused, commits the pending edit and then writes every
''' changed table back through the TableAdapterManager. The link opens an edit_users_delphinariat
''' form for the Delphinariat value currently shown, inside the same MDI parent when one exists.
''' </summary>
Public Class dolphinariats

    Private Sub DelphinariatsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelphinariatsBindingNavigatorSaveItem.Click
        Me.Validate()
        MonoBinding.WriteFocused(Me)
        ' EndEdit commits the row still being edited, so that UpdateAll sees the change.
        Me.DelphinariatsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Dakota)

    End Sub

    Private Sub dolphinariats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DelphinariatsTableAdapter.Fill(Me.Dakota.Delphinariats)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If Me.MdiParent IsNot Nothing Then
            Dim edit_users_delphinariat As New edit_users_delphinariat
            edit_users_delphinariat.MdiParent = Me.MdiParent
            edit_users_delphinariat.Delphinariat = Me.DelphinariatTextBox.Text
            edit_users_delphinariat.Show()
            edit_users_delphinariat.Focus()
        Else
            ' Without an MDI parent, the form opens as a separate top-level window.
            Dim edit_users_delphinariat As New edit_users_delphinariat
            edit_users_delphinariat.Delphinariat = Me.DelphinariatTextBox.Text
            edit_users_delphinariat.Show()
            edit_users_delphinariat.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        MonoBinding.WriteFocused(Me)
    End Sub

    Private Sub DelphinariatsBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DelphinariatsBindingSource.ListChanged
        ' This runs on every list change, not only on additions.
        MonoBinding.MoveToAdded(Me.DelphinariatsBindingSource, e)
    End Sub
End Class
