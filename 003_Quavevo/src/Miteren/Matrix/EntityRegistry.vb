' Keeps entities by name, case-insensitively, so that graph nodes and the heuristics engine can
' resolve them.
Namespace Miteren.Matrix

Public Class EntityRegistry
    Private ReadOnly _entities As New Dictionary(Of String, Global.Quavevo.Miteren.Matrix.Amageddon.Entity)(StringComparer.OrdinalIgnoreCase)

    Public Function Register(ent As Global.Quavevo.Miteren.Matrix.Amageddon.Entity) As Boolean
        If ent Is Nothing OrElse String.IsNullOrEmpty(ent.Name) Then Return False
        ' The indexer assignment means that registering a name again, in any casing, replaces the
        ' earlier entity instead of throwing.
        _entities(ent.Name) = ent
        Return True
    End Function

    Public Function TryGet(name As String, ByRef ent As Global.Quavevo.Miteren.Matrix.Amageddon.Entity) As Boolean
        ' Empty names are refused up front because a dictionary lookup with a Nothing key would
        ' throw.
        If String.IsNullOrEmpty(name) Then
            ent = Nothing
            Return False
        End If
        Return _entities.TryGetValue(name, ent)
    End Function

    Public Function All() As IEnumerable(Of Global.Quavevo.Miteren.Matrix.Amageddon.Entity)
        ' This is the dictionary's live value collection, not a snapshot.
        Return _entities.Values
    End Function
End Class

End Namespace
