' Holds a graph as two plain lists, nodes and edges; AddNode and Connect build an element, append
' it and return it so callers can set further properties.
Namespace UI.Controlls
Public Class Graph

    Public Sub New()
        Nodes = New List(Of GraphNode)
        Edges = New List(Of GraphEdge)
    End Sub

    Public Property Nodes As List(Of GraphNode)
    Public Property Edges As List(Of GraphEdge)

    Public Function AddNode(id As String,
                            name As String,
                            position As Point,
                            fill As Color) As GraphNode

        Dim n As New GraphNode With {
            .Id = id,
            .Name = name,
            .Position = position,
            .FillColor = fill
        }

        Nodes.Add(n)
        Return n
    End Function

    Public Function Connect(a As GraphNode, b As GraphNode) As GraphEdge
        Dim e As New GraphEdge With {
            .FromNode = a,
            .ToNode = b
        }
        ' No check is made that either node is in Nodes or that the pair is new, so repeated calls
        ' add parallel edges.
        Edges.Add(e)
        Return e
    End Function
End Class
End Namespace
