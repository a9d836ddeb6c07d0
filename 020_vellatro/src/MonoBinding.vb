''' <summary>What the navigator and the BindingSource do on Windows and Mono's leave out, for the screens of 020.</summary>
Friend Module MonoBinding

    ''' <summary>
    ''' Mono's ContainerControl.Validate is a stub that validates nothing, and a navigator's buttons take no focus, so the
    ''' text the user is still typing has not reached the row when the navigator's Save or Add ends the row's edit; this
    ''' writes it, as Validate does on Windows. A text box the user has not changed is left alone: Mono does not always
    ''' show a row's new values in it.
    ''' </summary>
    Friend Sub WriteFocused(ByVal form As ContainerControl)
        Dim box = TryCast(form.ActiveControl, TextBoxBase)
        If box Is Nothing OrElse Not box.Modified Then Return
        For Each binding As Binding In box.DataBindings
            binding.WriteValue()
        Next
        box.Modified = False
    End Sub

    ''' <summary>
    ''' Mono's AddNew stays on the row it was on, so what is typed next would overwrite that row; called when the
    ''' BindingSource's list changes, this moves to the added row, as AddNew does on Windows.
    ''' </summary>
    Friend Sub MoveToAdded(ByVal source As BindingSource, ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso CType(source(e.NewIndex), DataRowView).IsNew Then
            source.Position = e.NewIndex
        End If
    End Sub
End Module
