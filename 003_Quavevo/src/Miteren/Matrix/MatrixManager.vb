' Builds and queries a node-and-edge matrix. InitializeFromApi creates one Physical node per API
' node and records its hall address, then wires the edges by translating hall addresses back to
' node ids. AddNode rejects duplicate ids and Connect rejects unknown endpoints, so nodes must
' exist before their edges. Queries filter nodes by layer and average their energy values.
Imports System.Runtime.CompilerServices
Imports Quavevo.DTO
Imports Quavevo.Miteren.Matrix.Amageddon
Namespace Miteren.Matrix

''' <summary>
''' Holds the average J and A energy across nodes, as produced by GetAverageEnergy.
''' </summary>
Public Structure EnergyResult
    Public AvgJ As Double
    Public AvgA As Double

    Public Sub New(j As Double, a As Double)
        AvgJ = j : AvgA = a
    End Sub
End Structure
Public Class MatrixManager
    Private ReadOnly _nodes As New Dictionary(Of String, Node)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _edges As New List(Of Edge)

    Sub New()

    End Sub


    Public Sub InitializeFromApi(api As ValrebexQuavevoAPI)
        'Initialize all nodes and their connections!
        Dim nodes As IEnumerable(Of NodeDto) = api.GetNodes
        Dim connections As IEnumerable(Of DalrotecConnectionDto)
        ' Edges name their nodes by hall address; this maps it to the node id used here.
        Dim idByHall As New Dictionary(Of Guid, String)

        For Each nodeDto As NodeDto In nodes
            Dim nodeHive As Integer = nodeDto.Id
            ' The API's numeric id becomes the node's string id.
            Dim n As New Node(nodeHive.ToString(), nodeDto.NodeName, Layer.Physical, 0.5R, 0.5R)
            Dim hallId As String = nodeDto.HallAddress.ToString
            If String.IsNullOrEmpty(hallId) = False Then
                n.HallId = nodeDto.HallAddress
            End If
            n.Energy.Normalize()
            connections = api.GetNodeConnections(n.HallId)

            For Each connection As DalrotecConnectionDto In connections

            Next

            Me.AddNode(n)
            ' Nodes that share a hall address overwrite each other here, so the last one wins.
            idByHall(n.HallId) = n.Id
        Next nodeDto

        Dim _Edges As IEnumerable(Of EdgeDto) = api.GetEdges
        For Each edge As EdgeDto In _Edges
            ' An edge whose hall address matches no node throws KeyNotFoundException from the
            ' dictionary lookup.
            Connect(idByHall(edge.SourceNodeId), idByHall(edge.TargetNodeId), edge.EdgeType)
        Next edge

    End Sub

    ' ----- Node & Connect -----
    Public Sub AddNode(node As Node)
        If node Is Nothing Then Throw New ArgumentNullException(NameOf(node))
        ' Ids compare case-insensitively, so ids differing only in case collide.
        If _nodes.ContainsKey(node.Id) Then
            Throw New InvalidOperationException($"Ein Node mit der Id '{node.Id}' existiert bereits.")
        End If
        _nodes.Add(node.Id, node)
    End Sub

    Public Sub Connect(fromId As String, toId As String, label As String)
        If Not _nodes.ContainsKey(fromId) OrElse Not _nodes.ContainsKey(toId) Then
            Throw New Exception("Beide Nodes müssen in der Matrix existieren, um sie zu verbinden.")
        End If
        ' Duplicate edges between the same pair of nodes are allowed.
        _edges.Add(New Edge(fromId, toId, label))
    End Sub

    ' ----- Query -----
    Public Function GetNodesByLayer(layer As Layer) As IEnumerable(Of Node)
        ' The filter is evaluated lazily when the result is enumerated, so nodes added later show
        ' up.
        Return _nodes.Values.Where(Function(n) n.Layer = layer)
    End Function

    ''' <summary>
    ''' Gibt die durchschnittliche J/A-Energie über alle Nodes zurück.
    ''' </summary>
    Public Function GetAverageEnergy() As EnergyResult
        ' An empty matrix reports an even 0.5/0.5 split rather than dividing by zero.
        If _nodes.Count = 0 Then Return New EnergyResult(0.5, 0.5)
        Dim sumJ = _nodes.Values.Sum(Function(n) n.Energy.P_J)
        Dim sumA = _nodes.Values.Sum(Function(n) n.Energy.P_A)
        ' Example: two nodes with P_J 0.2 and 0.6 give AvgJ 0.4.
        Return New EnergyResult(sumJ / _nodes.Count, sumA / _nodes.Count)
    End Function

    ' Alle Knoten und Kanten zugänglich machen
    Public ReadOnly Property Nodes As IEnumerable(Of Node)
        Get
            ' Returns the dictionary's live value collection, not a copy.
            Return _nodes.Values
        End Get
    End Property
    Public ReadOnly Property Edges As IEnumerable(Of Edge)
        Get
            Return _edges
        End Get
    End Property


End Class

End Namespace
