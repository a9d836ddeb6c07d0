Option Explicit On 
Option Strict On
Imports System.Runtime.Serialization
Imports System.ComponentModel.DataAnnotations

Namespace DTO
Public Class StaticContextDTO
    Public Property Id As Guid
    Public Property Name As String = String.Empty
    Public Property Description As String
End Class

<DataContract()>
Public Class SubordinateNodesDto
    <DataMember()>
    Public Property SubnodeUris As List(Of String)
End Class
<DataContract()>
Public Class LoginRequest
    ''' <summary>
    ''' Required is checked only by a DataAnnotations validator, not during serialization.
    ''' </summary>
    <DataMember()> <Required()>
    Public Property Username As String
    <DataMember()> <Required()>
    Public Property Password As String
End Class

<DataContract()>
Public Class XauthResponse
    ''' <summary>
    ''' The DataMember names map the snake_case fields of the login response onto these properties.
    ''' </summary>
    <DataMember(Name:="access_token")>
    Public Property AccessToken As String
    <DataMember(Name:="token_type")>
    Public Property TokenType As String
    <DataMember(Name:="expires_in")>
    Public Property ExpiresIn As Integer
    <DataMember(Name:="jh_user_id")>
    Public Property JhUserId As Guid

End Class

End Namespace

Public Class QuavevoAPIDalrotecNodeProvider
    Implements Miteren.Matrix.IMatrixNodeProvider
    ' Verweis auf deine bestehende API-Logik
    Private ValrebexQuavevo As ValrebexQuavevoAPI

    ' In-Memory Cache für schnelle Zugriffe (bis zum Sortier-Shuffle)
    Private _CachedNodes As New List(Of Miteren.Matrix.Node)
    Private _CachedEdges As New List(Of Miteren.Matrix.Edge)

    ''' <summary>
    ''' Entries stay here until a Commit is accepted, so they outlive failed commits.
    ''' </summary>
    Private _PendingConnectionChanges As New List(Of DTO.BulkChangeEntry(Of DTO.DalrotecConnectionDto))
    Private _PendingApplicationChanges As New List(Of DTO.BulkChangeEntry(Of DTO.DalrotecApplicationDto))

    Public Sub New(MiterenQuavevo As ValrebexQuavevoAPI)
        ValrebexQuavevo = MiterenQuavevo
    End Sub

    ''' <summary>
    ''' Holt alle Nodes des beim BeldatixFranme eingeloggten Users.
    ''' Iteriert über die DTO-Liste der API und instanziiert die View-Models 
    ''' inklusive der verschachtelten Dalrotec-Objekte.
    ''' </summary>
    ''' <returns>Eine Liste aller dem Benutzer zugewiesenen Miteren-Nodes.</returns>
    Public Function FetchAllNodes() As List(Of Miteren.Matrix.Node) Implements Miteren.Matrix.IMatrixNodeProvider.FetchAllNodes
        ' Prüfen, ob wir bereits Daten im RAM halten (Cache)
        If _CachedNodes.Count = 0 Then
            ' API-Call: Holt die rohen NodeDto-Daten vom Server
            Dim apiNodes = ValrebexQuavevo.GetNodes()

            ' An empty cache means not loaded, so a user with no nodes triggers a new GetNodes
            ' request on every call.
            For Each dto As DTO.NodeDto In apiNodes
                ' Mapping in die Matrix-Domäne inklusive aller Sub-Objekte
                Dim newNode = MapNode(dto)
                ' Nodes without a name are dropped, so the cache can hold fewer nodes than the
                ' server returned.
                If newNode IsNot Nothing Then _CachedNodes.Add(newNode)
            Next
        End If

        ' This returns the cache list itself, so changes a caller makes to it change the cache.
        Return _CachedNodes
    End Function

    ''' <summary>
    ''' Holt die Relationen der Nodes eines beim BeldatixFranme eingeloggten Users aber es liefert die Relationen ohne
    ''' detailierteten informationen über die Entities, welche entweder Nodes oder WrappedItems in der Matrix sind.
    ''' Dadurch sind inbesondere die WrappedItems innerhalb der Nodes weder als Entities noch als IItemUid in der
    ''' Liste der EdgeDto enthalten. Hierzu mussen in den Nodes die verschachtelten WrappedItems direkt angefragt
    ''' werden, damit "alle" Dalrotec-Relationen angezeigt werden.
    ''' Sobald die Nodes noch nicht eingelesen worden sind, wird dies direkt getan, da sämtliche Relationen erst
    ''' erzeugt werden können, wenn die referenzierten Nodes und WrappedItems als Elemente vorliegen.
    ''' </summary>
    ''' <returns>Liste der Miteren Matrix Relationen inklusive der Dalrotec Nodes</returns>
    Public Function FetchConnections() As List(Of Miteren.Matrix.Edge) Implements Miteren.Matrix.IMatrixNodeProvider.FetchConnections
        ' An empty list counts as not loaded, so a failed GetEdges (which yields an empty list) is
        ' retried on the next call. Any entry counts as loaded and skips the server request; a
        ' PENDING placeholder is added only after this has run.
        If _CachedEdges IsNot Nothing AndAlso _CachedEdges.Count > 0 Then
            Return _CachedEdges
        End If
        Try
            ' API-Call für die Rohdaten der Kanten
            Dim apiEdges = ValrebexQuavevo.GetEdges()

            If _CachedEdges Is Nothing Then
                _CachedEdges = New List(Of Miteren.Matrix.Edge)()
            End If

            For Each apiEdge In apiEdges
                ' 3. Mapping auf die Matrix-Kanten-Domäne
                Dim newEdge As New Miteren.Matrix.Edge(
                apiEdge.SourceNodeId.ToString(),
                apiEdge.TargetNodeId.ToString(),
                apiEdge.EdgeType
            )

                ' If an exception occurs partway through, the edges added so far stay cached and
                ' are returned as a partial list.
                _CachedEdges.Add(newEdge)
            Next
        Catch ex As Exception
            ' Fehlerbehandlung bei Kommunikationsproblemen mit dem Quavevo Api Servdor 
            ' (Netzwerk instabil, Server antwortet nicht, DTO inkompatibel).
            My.Application.Log.WriteException(ex)
        End Try

        Return _CachedEdges
    End Function

    ''' <summary>
    ''' Bevor die Relationen zwischen den Nodes und deren WrappedItems abgeholt werden können müssen die Nodes
    ''' vorliegen. Wurden die Nodes bereits abgeholt, so werden die zwischenwischen gepeicherten Nodes wieder
    ''' verwendet (_CachedNodes).
    ''' </summary>
    ''' <param name="sourceNodeId">HallAdress des Nodes deren Relationen abgeholt werden sollen.</param>
    ''' <returns>Liste der Relationen von "sourceNodeId"</returns>
    Public Function FetchConnectionsFrom(sourceNodeId As String) As List(Of Miteren.Matrix.Edge) Implements Miteren.Matrix.IMatrixNodeProvider.FetchConnectionsFrom
        ' A new list is built on each call. It holds only edges that start at sourceNodeId, not
        ' edges that end there.
        Dim fromEdges As New List(Of Miteren.Matrix.Edge)
        Try
            For Each edge In FetchConnections()
                ' The comparison ignores case, so Guid text in upper or lower case matches the
                ' lowercase ids built from Guid.ToString.
                If edge.FromId.Equals(sourceNodeId, StringComparison.OrdinalIgnoreCase) Then fromEdges.Add(edge)
            Next
        Catch ex As Exception
            ' Fehlerbehandlung bei Kommunikationsproblemen mit dem Quavevo Api Servdor 
            ' (Netzwerk instabil, Server antwortet nicht, DTO inkompatibel).
            My.Application.Log.WriteException(ex)
        End Try
        Return fromEdges
    End Function

    ''' <summary>
    ''' Sucht einen Node in denen dem Benutzer zugewiesenen Miteren-Nodes anhand seiner
    ''' StripGrid-Id (HallAdress).
    ''' </summary>
    ''' <returns>Einen Node falls gefunden sonst "Nothing".</returns>
    Public Function FetchNodeById(id As String) As Miteren.Matrix.Node Implements Miteren.Matrix.IMatrixNodeProvider.FetchNodeById
        Try
            ' 1. Zuerst im RAM-Cache suchen (Priorität für Offline/Sortier-Phase)
            Dim nodeFind = FetchAllNodes().Find(Function(n) n.HallId.ToString.Equals(id, StringComparison.OrdinalIgnoreCase))
            If nodeFind IsNot Nothing Then Return nodeFind

            ' 2. Sekunden-Prio: Direkter API-Call falls nicht im Cache vorhanden
            Dim gid As Guid
            ' Ids that are not Guid text are never requested from the server and yield Nothing.
            If Guid.TryParse(id, gid) Then
                Dim apiNode = ValrebexQuavevo.GetNodes(gid)
                ' GetNodes(Guid) returns an empty NodeDto rather than Nothing when the request
                ' fails, so the NodeName check is what rejects a failed or unknown lookup.
                If apiNode IsNot Nothing AndAlso Not String.IsNullOrEmpty(apiNode.NodeName) Then
                    Dim newNode = MapNode(apiNode)
                    If newNode IsNot Nothing Then
                        ' A node found on the server is cached, so later lookups for the same id
                        ' are answered from memory.
                        _CachedNodes.Add(newNode)
                        Return newNode
                    End If
                End If
            End If

        Catch ex As Exception
            My.Application.Log.WriteException(ex)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Mappt die reine Datenübertragungsrepräsentation eines Nodes (NodeDto) beim BeldatixFrame aka Miteren aka StudentUser
    ''' auf den Zielnode der DalrotecGrid-Matrix. Hierzu werden sämtliche Informationen zum Node gesammelt. Inbesondere
    ''' die Verschachtelten Dalrotec-Nodes (WrappedItems).
    ''' Ein WrappedItem kann sehr vielseitig sein, weshalb zur Vervielfältigung Listen dieser verwendet werden.
    ''' Somit können alle verschachtelten Dalrotec-Node berücksichtigt werden.
    ''' </summary>
    ''' <param name="dto">Repräsentiert zu bearbeitender Node</param>
    ''' <returns>Miteren-Node dessen Eigenschaft die Dalrotec-Nodes sind.</returns>
    Private Function MapNode(dto As DTO.NodeDto) As Miteren.Matrix.Node
        ' Nothing here means "skip this node" to every caller.
        If dto Is Nothing OrElse String.IsNullOrEmpty(dto.NodeName) Then Return Nothing

        ' HallAddress.ToString is the node id. FetchNodeById and the edge lookups compare their
        ' ids against this text.
        Dim newNode As New Miteren.Matrix.Node(
                            dto.HallAddress.ToString,       ' Eindeutige Id
                            dto.NodeName,                   ' Bezeichnung des Nodes
                            dto.QuavevoName,               ' Bezeichnung des BeldatixFrameUsers aka Miteren aka Student 
                            Miteren.Matrix.Layer.Physical,   ' DalrotecNodes werden immer auf dem physischem Layer dargestellt
                            0.5,                            ' X-Pos initial
                            0.5)                            ' Y-.Pos initial
        newNode.HallId = dto.HallAddress
        newNode.Tags("Ontology.Description") = dto.NodeDescription

        ' Beim abholen der Nodes werden sämtliche Änderungen die Ereignisse ober dem Miteren-Node auslöst
        ' abgefangen, um Anhand der ChangeType eine Liste der Dalrotec-Nodes zu pflegen, welche
        ' Hochgeladen (Commit) werden müssen.
        AddHandler newNode.NodeChanged, AddressOf OnNodeChanged

        ' Vorhandene Dalrotec-Nodes dem Miteren-Node hinzufügen
        For Each apa As Miteren.Matrix.Dalrotec.IDalrotecConnection In ValrebexQuavevo.GetNodeConnections(dto.HallAddress)
            newNode.Connections.Add(apa)
        Next
        For Each app As Miteren.Matrix.Dalrotec.IApplication In ValrebexQuavevo.GetNodeApplications(dto.HallAddress)
            newNode.Applications.Add(app)
        Next

        Return newNode
    End Function

    ''' <summary>
    ''' An unknown node id returns without staging anything. Ids that resolve always come from
    ''' HallAddress.ToString, so New Guid(NodeId) below receives Guid text.
    ''' </summary>
    Public Sub AddKhiraDalrotecConnection(NodeId As String, ConnectionType As String, ConnectionParam As String) Implements Miteren.Matrix.IMatrixNodeProvider.AddKhiraDalrotecConnection
        Dim targetNode = FetchNodeById(NodeId)
        If targetNode Is Nothing Then Return

        ' 1. Sofort lokal ans Objekt hängen (Optimistic UI)
        Dim apa As New DTO.DalrotecConnectionDto With {
        .Type = ConnectionType,
        .Param = ConnectionParam,
        .Name = String.Format("{0}→{1}", NodeId, ConnectionType)
    }
        targetNode.Connections.Add(CType(apa, Miteren.Matrix.Dalrotec.IDalrotecConnection))

        ' 2. In die Pending-Liste für den Commit aufnehmen (Repository-Pattern)
        Dim change As New DTO.BulkChangeEntry(Of DTO.DalrotecConnectionDto) With {
        .Action = DTO.DalrotecAction.Create,
        .NodeId = New Guid(NodeId),
        .ConnectionId = Guid.NewGuid(), ' Eindeutige Id für interen Gebrauch
        .Data = apa
    }
        _PendingConnectionChanges.Add(change)

        ' 3. Visualisierung aktualisieren (Edge für BurgerIcon/Pfeil)
        FetchConnections().Add(New Miteren.Matrix.Edge(NodeId, "PENDING", ConnectionType))
    End Sub

    Private Sub OnNodeChanged(sender As Object, e As Miteren.Matrix.NodeChangedEventArgs)
        Select Case e.ChangeType
            ' Staging needs e.Connection to be a DalrotecConnectionDto. CType throws
            ' InvalidCastException for any other IDalrotecConnection, and that exception reaches the
            ' code that raised NodeChanged.
            Case Miteren.Matrix.NodeChangeType.ConnectionAdded
                ' Still nur den Wunsch vormerken (In-Memory-Staging)
                Dim change As New DTO.BulkChangeEntry(Of DTO.DalrotecConnectionDto) With {
                    .Action = DTO.DalrotecAction.Create,
                   .NodeId = e.HallId,
                   .ConnectionId = Guid.NewGuid(), ' Eindeutige Id für interen Gebrauch
                   .Data = CType(e.Connection, DTO.DalrotecConnectionDto)
                }
                _PendingConnectionChanges.Add(change)

                ' 2. Visualisierung mit "PENDING" Placeholder aktualisieren
                ' Sobald der Node die Relation bestätigt, korrigieren wir die ID im finalen Mapping.
                Dim PendingEdge As New Miteren.Matrix.Edge(e.HallId.ToString(), "PENDING", e.Connection.Type)
                ' "PENDING" matches no node id. FetchConnectionsFrom still returns this edge for
                ' its source node, and Commit does not remove it from the cache.
                FetchConnections().Add(PendingEdge)
            ' Application entries carry no ConnectionId. Only connection changes get one.
            Case Miteren.Matrix.NodeChangeType.ApplicationAdded
                ' Anwendung vormerkne (In-Memory-Staging)
                Dim change As New DTO.BulkChangeEntry(Of DTO.DalrotecApplicationDto) With {
                        .Action = DTO.DalrotecAction.Create,
                       .NodeId = e.HallId,
                       .Data = CType(e.Application, DTO.DalrotecApplicationDto)
                }
                _PendingApplicationChanges.Add(change)
        End Select
    End Sub

    Public Sub Commit() Implements Miteren.Matrix.IMatrixNodeProvider.Commit
        ' A packet is sent on every call, even when no changes are pending.
        Dim commitPacket As New DTO.MatrixCommitDto()

        ' Alle lokal gesammelten Änderungen der aktuell über eine beliebige Dalrotec-Crud-Aktion effektiv bearbeiteten Nodes
        ' in den Bulk-Sync-Paket übertragen.
        commitPacket.ConnectionChanges.AddRange(_PendingConnectionChanges)
        commitPacket.ApplicationChanges.AddRange(_PendingApplicationChanges)

        ' API-Call: Senden des Bulk-Pakets
        If ValrebexQuavevo.CommitBulkMatrix(commitPacket) Then
            ' Nach erfolgreicher Synchronisation lokal bereinigen
            _PendingConnectionChanges.Clear()
            _PendingApplicationChanges.Clear()
        Else
            ' On rejection both pending lists stay intact, so the next Commit sends them again
            ' together with any newer changes.
            Throw New Exception("Die Matrix hat den Bulk-Sync abgelehnt. Bitte Netzwerk prüfen.")
        End If
    End Sub
    Private Structure PendingConnection
        Public NodeId As String
        Public ConnectionData As DTO.DalrotecConnectionDto
    End Structure

End Class
