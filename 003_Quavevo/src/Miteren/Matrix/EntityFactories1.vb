' Performs the same entity-to-node conversion and register-and-add steps as EntityFactories,
' naming Entity through an import. Attributes are written straight into Tags, which relies on the
' Node constructor's Id setter having created that dictionary.
Imports Quavevo.Miteren.Matrix.Amageddon

Namespace Miteren.Matrix


Public Module EntityFactories1
    Public Function NodeFromEntity(id As String,
                               ent As Entity,
                               layer As Layer,
                               Optional ej As Double = 0.5,
                               Optional ea As Double = 0.5) As Node

        Dim n As New Node(id, ent.Name, layer, ej, ea)
        n.EntityName = ent.Name
        n.Color = ent.Color

        For Each kvp In ent.Attributes
            n.Tags(kvp.Key) = kvp.Value
        Next

        Return n
    End Function


    Public Function AddEntityNode(g As MatrixGraph, reg As EntityRegistry, id As String, ent As Entity, layer As Layer, Optional ej As Double = 0.5, Optional ea As Double = 0.5) As Node
        reg.Register(ent)
        Dim n = NodeFromEntity(id, ent, layer, ej, ea)
        g.AddNode(n)
        Return n
    End Function

End Module

End Namespace
