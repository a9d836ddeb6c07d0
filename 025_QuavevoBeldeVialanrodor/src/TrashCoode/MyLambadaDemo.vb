Namespace TrashCoode
Public Class MyLambadaDemo

    ''' <summary>
    ''' True only for that exact pair; And evaluates both comparisons, unlike AndAlso.
    ''' </summary>
    Public FreeLambada = Function(Name As String, Nachname As String) (Name = "Maria" And Nachname = "Quavevo")

    ''' <summary>
    ''' Returns the given delegate unchanged, without invoking it.
    ''' </summary>
    Public exec_runLambafa = Function(Lambada As System.Delegate) Lambada

    Sub InnerLambada()
        ' = compares string contents, unlike Is, which compares references.
        Dim LambadaClub = Function(Name As String, Nachname As String) (Name = "Maria" And Nachname = "Quavevo")
        ' This pair matches both comparisons, so the call yields True.
        LambadaClub("Maria", "Quavevo")
    End Sub

End Class
End Namespace
