' Turns an Amageddon Entity into a graph Node by copying its name, color and attributes into the
' node. The second helper registers the entity, builds the node and adds it to a graph in one
' call.
Namespace Miteren.Matrix

Public Module EntityFactories
    Public Function NodeFromEntity(id As String,
                               ent As Global.Quavevo.Miteren.Matrix.Amageddon.Entity,
                               layer As Layer,
                               Optional ej As Double = 0.5,
                               Optional ea As Double = 0.5) As Node

        Dim n As New Node(id, ent.Name, layer, ej, ea)
        n.EntityName = ent.Name
        n.Color = ent.Color

        ' The Node constructor's Id setter already creates Tags, so this is only a guard. Tags
        ' compare keys case-insensitively, so attribute keys differing only in case collapse into
        ' one entry.
        If n.Tags Is Nothing Then n.Tags = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ' Attributes share the dictionary with the ontology keys, so an attribute named
        ' Ontology.Id would replace the node's id.
        For Each kvp In ent.Attributes
            n.Tags(kvp.Key) = kvp.Value
        Next

        Return n
    End Function


    Public Function AddEntityNode(g As MatrixGraph, reg As EntityRegistry, id As String, ent As Global.Quavevo.Miteren.Matrix.Amageddon.Entity, layer As Layer, Optional ej As Double = 0.5, Optional ea As Double = 0.5) As Node
        ' Register's result is ignored, so an entity with an empty name is not registered, yet its
        ' node is still built and added.
        reg.Register(ent)
        Dim n = NodeFromEntity(id, ent, layer, ej, ea)
        g.AddNode(n)
        Return n
    End Function

End Module

End Namespace
