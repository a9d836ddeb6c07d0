''' <summary>
''' Loads the Members table into the Dakota dataset, shows the Delphinariat value in Label1, and
''' saves edits back through TableAdapterManager when the navigator's save button is clicked. Load
''' copies Delphinariat into the label only once, so the property must be set before the form is
''' shown.
''' </summary>
Public Class edit_users_delphinariat

    Private Sub MembersBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.MembersBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Dakota)

    End Sub

    Private Sub edit_users_delphinariat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MembersTableAdapter.Fill(Me.Dakota.Members)
        Me.MembersTableAdapter.Fill(Me.Dakota.Members)
        Me.MembersTableAdapter.Fill(Me.Dakota.Members)
        ' A later change to Delphinariat does not update the label.
        Label1.Text = Delphinariat
    End Sub

    Private Sub MembersBindingNavigatorSaveItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.MembersBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Dakota)

    End Sub

    ''' <summary>
    ''' Backing field for Delphinariat; being Protected, subclasses can set it without going through
    ''' the property.
    ''' </summary>
    Protected _xDelphinariat As String

    Public Property Delphinariat As String
        Get
            Return _xDelphinariat
        End Get
        Set(ByVal value As String)
            _xDelphinariat = value
        End Set
    End Property

    Private Sub MembersBindingNavigatorSaveItem_Click_2(ByVal sender As Object, ByVal e As System.EventArgs) Handles MembersBindingNavigatorSaveItem.Click
        Me.Validate()
        MonoBinding.WriteFocused(Me)
        ' EndEdit commits the current row's pending edit to the dataset; without it, UpdateAll
        ' would not send that edit to the database.
        Me.MembersBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Dakota)
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        MonoBinding.WriteFocused(Me)
    End Sub

    Private Sub MembersBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles MembersBindingSource.ListChanged
        ' Passes every list change, including rows added by the navigator's add button, together
        ' with its event data.
        MonoBinding.MoveToAdded(Me.MembersBindingSource, e)
    End Sub
End Class
