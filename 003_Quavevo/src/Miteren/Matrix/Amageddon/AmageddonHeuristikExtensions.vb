' Connects the entity registry and the graph to an AmageddonHeuristikEngine. Entities are fed to
' the engine either all at once or only when graph nodes reference them. Nodes are resolved to
' their registered entities before color interpretation and pair checks are handed to the engine.
' Missing arguments make a routine return silently or give a fallback result instead of throwing.
Namespace Miteren.Matrix.Amageddon
    Public Module AmageddonHeuristikExtensions

        Public Sub LoadFromRegistry(engine As AmageddonHeuristikEngine, reg As EntityRegistry)

            If engine Is Nothing Then Exit Sub
            If reg Is Nothing Then Exit Sub

            For Each ent In reg.All()
                engine.AddEntity(ent)
            Next
        End Sub

        Public Sub LoadFromGraph(engine As AmageddonHeuristikEngine, reg As EntityRegistry, g As MatrixGraph)

            If engine Is Nothing Then Exit Sub
            If reg Is Nothing Then Exit Sub
            If g Is Nothing Then Exit Sub

            For Each kvp In g.Nodes
                Dim n = kvp.Value
                ' Nodes with no entity link are skipped, and so are names the registry doesn't
                ' hold. Two nodes naming the same entity lead to two AddEntity calls with it.
                If String.IsNullOrEmpty(n.EntityName) Then Continue For

                Dim ent As Entity = Nothing
                If reg.TryGet(n.EntityName, ent) Then
                    engine.AddEntity(ent)
                End If
            Next
        End Sub

        ''' <summary>
        ''' The two fallback texts tell missing arguments apart from an unresolved node. An empty
        ''' EntityName lands in the second case because TryGet refuses empty names.
        ''' </summary>
        Public Function InterpretNodeColor(engine As AmageddonHeuristikEngine,
                                       reg As EntityRegistry,
                                       n As Node) As String

            If engine Is Nothing OrElse reg Is Nothing OrElse n Is Nothing Then
                Return "Unbekannt."
            End If

            Dim ent As Entity = Nothing
            If Not reg.TryGet(n.EntityName, ent) Then
                Return n.DisplayName & " hat keine Entity."
            End If

            Return engine.InterpretColor(ent)
        End Function

        ''' <summary>
        ''' False is returned both for a failed lookup of either node and for a negative engine
        ''' verdict, so callers cannot tell these apart.
        ''' </summary>
        Public Function DoppelHelix(engine As AmageddonHeuristikEngine,
                                reg As EntityRegistry,
                                nodeA As Node,
                                nodeB As Node) As Boolean

            If engine Is Nothing OrElse reg Is Nothing OrElse nodeA Is Nothing OrElse nodeB Is Nothing Then
                Return False
            End If

            Dim entA As Entity = Nothing
            Dim entB As Entity = Nothing

            If Not reg.TryGet(nodeA.EntityName, entA) Then Return False
            If Not reg.TryGet(nodeB.EntityName, entB) Then Return False

            Return engine.DoppelHelix(entA, entB)
        End Function


    End Module
End Namespace
