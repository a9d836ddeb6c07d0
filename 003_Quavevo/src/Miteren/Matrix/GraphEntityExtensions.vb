' Resolves a graph node to its registered entity by entity name and copies that entity's
' attributes into the node's tags, either for one node or for every node of a MatrixGraph.
Imports System.Runtime.CompilerServices
Imports Quavevo.Miteren.Matrix.Amageddon

Namespace Miteren.Matrix
Public Module GraphEntityExtensions

    <Extension()>
    Public Function GetEntity(reg As EntityRegistry, n As Node) As Entity
        ' A null registry, a null node or an empty entity name yields Nothing rather than
        ' throwing.
        If reg Is Nothing OrElse n Is Nothing OrElse String.IsNullOrEmpty(n.EntityName) Then Return Nothing
        Dim e As Entity = Nothing
        If reg.TryGet(n.EntityName, e) Then Return e
        Return Nothing
    End Function

    <Extension()>
    Public Sub SyncTagsFromEntity(reg As EntityRegistry, n As Node)
        Dim e = reg.GetEntity(n) : If e Is Nothing Then Return
        For Each kv In e.Attributes
            ' Tags with the same key are overwritten, and the node's other tags are kept.
            n.Tags(kv.Key) = kv.Value
        Next
    End Sub

    <Extension()>
    Public Sub SyncAllTagsFromEntities(reg As EntityRegistry, g As MatrixGraph)
        For Each kv In g.Nodes
            reg.SyncTagsFromEntity(kv.Value)
        Next
    End Sub

End Module
End Namespace
