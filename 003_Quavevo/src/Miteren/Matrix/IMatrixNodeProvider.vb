' Source of Node and Edge graph data. It can fetch all nodes, all connections, one node by id, or
' the edges leaving a given source node. Connections are added separately, and Commit is a
' separate call.
Namespace Miteren.Matrix

    Public Interface IMatrixNodeProvider


        Function FetchAllNodes() As List(Of Node)

        Function FetchConnections() As List(Of Edge)

        Function FetchNodeById(ByVal id As String) As Node

        Function FetchConnectionsFrom(sourceNodeId As String) As List(Of Edge)

        Sub AddKhiraDalrotecConnection(Node As String, ConnectionType As String, ConnectionParam As String)

        Sub Commit()


    End Interface
End Namespace
