Public Class StackQuere

    ''' <summary>
    ''' Entries keep insertion order; duplicates and Nothing are stored as given.
    ''' </summary>
    Protected Quere As New WeldedexQuere(Of String)

    ''' <summary>
    ''' Hinzufügen eines Eintrags.
    ''' </summary>
    Sub [Insert](ByVal Entry As String)
        Quere.Add(Entry)
    End Sub
    ''' <summary>
    ''' Queue leeren
    ''' </summary>
    Sub Flush()
        For Each element As String In Quere
        Next
        Quere.Kill()
    End Sub
End Class
