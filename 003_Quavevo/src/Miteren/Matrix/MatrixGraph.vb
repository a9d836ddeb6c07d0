' Holds a directed graph of nodes keyed by case-insensitive id, plus an edge list. It answers
' neighbour and reachability queries by scanning those edges, and AddEdge requires both endpoints
' to be added first.
Imports System.Runtime.CompilerServices

Namespace Miteren.Matrix

Public Class MatrixGraph
    Protected _Nodes As New Dictionary(Of String, Node)(StringComparer.OrdinalIgnoreCase)
    Protected _Edges As New List(Of Edge)

    ReadOnly Property Nodes As Dictionary(Of String, Node)
        Get
            Return _Nodes
        End Get
    End Property

    ReadOnly Property Edges As List(Of Edge)
        Get
            Return _Edges
        End Get
    End Property

    Property RootId As String

    Property HubId As String

    Public Sub AddNode(n As Node)
        ' An existing node with the same id, in any letter case, is replaced rather than rejected.
        Nodes(n.Id) = n
    End Sub

    Public Sub AddEdge(e As Edge)
        If Not Nodes.ContainsKey(e.FromId) OrElse Not Nodes.ContainsKey(e.ToId) Then _
            Throw New InvalidOperationException("Edge references unknown node.")
        Edges.Add(e)
    End Sub

    Public Function Neighbors(id As String) As List(Of Node)
        Dim res As New List(Of Node)
        ' Only outgoing edges count, and they are found by a full scan of the edge list on each
        ' call.
        For i = 0 To Edges.Count - 1
            Dim e = Edges(i)
            If String.Equals(e.FromId, id, StringComparison.OrdinalIgnoreCase) Then
                res.Add(Nodes(e.ToId))
            End If
        Next
        Return res
    End Function

    Public Function IsReachable(fromId As String, toId As String) As Boolean

        ' Equal ids return True even when no such node exists.
        If String.Equals(fromId, toId, StringComparison.OrdinalIgnoreCase) Then
            Return True
        End If

        ' This is an iterative depth-first search, and the visited set keeps cycles from looping.
        ' Example: with edges A->B and B->C, searching from a to C pops a and pushes B, pops B and
        ' pushes C, then matches C.
        Dim visited As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim stack As New Stack(Of String)
        stack.Push(fromId)

        While stack.Count > 0
            Dim current = stack.Pop()

            If Not visited.Add(current) Then Continue While

            If String.Equals(current, toId, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If

            Dim nbs = Neighbors(current)
            For i = 0 To nbs.Count - 1
                stack.Push(nbs(i).Id)
            Next
        End While

        Return False
    End Function

End Class

End Namespace
