' Node is the matrix graph's vertex. It keeps its identity values (id, hall address, QuavevoName)
' as entries in the case-insensitive Tags dictionary rather than in fields, and it carries a J/A
' Energy that is normalized on construction. It also owns lists of Dalrotec applications,
' attributes and connections. The add operations append to those lists and raise NodeChanged,
' carrying the node's HallId and a NodeChangedEventArgs. RefreshFromApi reloads the name,
' connections and applications by HallId from a ValrebexQuavevoAPI and finishes by raising the
' bin-seed event. The companion types describe those change events and the INode contract.
Imports Quavevo.DTO
Imports Quavevo.Miteren.Matrix
Imports Quavevo.Miteren.Matrix.Dalrotec


Namespace Miteren.Matrix
Public Class Node
    Implements INode

    ''' <summary>
    ''' Raised by RewriteBinSeed, and therefore at the end of every RefreshFromApi that completes.
    ''' </summary>
    Public Event ValrebexQuavevoBinSeedRehalled(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' The id lives in Tags under Ontology.Id, so a tag written as "ontology.id" is the same entry.
    ''' The getter gives Nothing, never an empty string, when Tags is missing or the value is blank.
    ''' </summary>
    Public Property Id As String Implements INode.Id
        Get
            Dim v As String = Nothing

            If Tags Is Nothing Then Return Nothing

            If Tags.TryGetValue("Ontology.Id", v) Then
                If Not String.IsNullOrWhiteSpace(v) Then
                    Return v
                End If
            End If

            Return Nothing
        End Get
        Set(value As String)
            ' Blank ids throw, so a node can't be constructed without an id. The value is trimmed,
            ' so " n1 " is stored as "n1".
            If String.IsNullOrWhiteSpace(value) Then
                Throw New ArgumentException("Die Id eines Matrix-Node darf nicht leer sein (Primärschlüssel).")
            End If

            If Tags Is Nothing Then
                Tags = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            End If

            ' Id steht im Ontology-Namespace, nicht im Szenen-Namespace
            Tags("Ontology.Id") = value.Trim()
        End Set
    End Property


    Public Property DisplayName As String Implements INode.DisplayName
    Public Property Layer As Layer Implements INode.Layer
    Public Property Energy As IEnergy Implements INode.Energy

    ''' <summary>
    ''' No Nothing check on Tags here. After construction Tags exists because the Id setter created
    ''' it, unless Tags is later replaced with Nothing.
    ''' </summary>
    Public ReadOnly Property QuavevoName As String Implements INode.QuavevoName
        Get
            If Not Tags.ContainsKey("Ontology.QuavevoName") Then Return Nothing
            Return Tags.Item("Ontology.QuavevoName")
        End Get
    End Property

    ''' <summary>
    ''' Guid.Empty comes back when the HallAddress tag is missing or does not parse as a Guid, so
    ''' readers treat Empty as "no address".
    ''' </summary>
    Public Property HallId As Guid Implements INode.HallId
        Get
            If Tags Is Nothing Then Return Guid.Empty

            Dim v As String = Nothing
            Dim g As Guid

            If Tags.TryGetValue("Ontology.HallAddress", v) AndAlso Guid.TryParse(v, g) Then
                Return g
            End If

            Return Guid.Empty
        End Get

        Set(value As Guid)
            ' Rejecting Empty keeps it as the getter's "no address" signal. Stored values use the
            ' hyphenated "D" format.
            If value = Guid.Empty Then
                Throw New ArgumentException("HallId darf nicht Guid.Empty sein (Primärschlüssel).")
            End If

            If Tags Is Nothing Then
                Tags = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            End If

            Tags("Ontology.HallAddress") = value.ToString("D")
        End Set
    End Property
    Public Property EntityName As String Implements INode.EntityName
    Public Property Color As System.Drawing.Color Implements INode.Color

    ''' <summary>
    ''' Holds the ontology keys next to free tags such as copied entity attributes. Assigning a new
    ''' dictionary drops the id, the hall address and the QuavevoName with it.
    ''' </summary>
    Public Property Tags As Dictionary(Of String, String) Implements INode.Tags

    ''' <summary>
    ''' Id must be set first: its setter creates Tags, which the second constructor then writes
    ''' into. Energy is normalized, so ej=3, ea=1 become 0.75/0.25, and 0/0 becomes 0.5/0.5.
    ''' </summary>
    Public Sub New(id As String, name As String, layer As Layer, Optional ej As Double = 0.5, Optional ea As Double = 0.5)
        Me.Id = id
        Me.DisplayName = name
        Me.Layer = layer
        Me.Energy = New Energy With {.P_J = ej, .P_A = ea}
        Me.Energy.Normalize()
    End Sub
    ''' <summary>
    ''' Runs the main constructor first, then stores QuavevoName only when it is non-empty, so the
    ''' QuavevoName property reads Nothing otherwise.
    ''' </summary>
    Public Sub New(id As String, name As String, QuavevoName As String, layer As Layer, Optional ej As Double = 0.5, Optional ea As Double = 0.5)
        MyClass.New(id, name, layer, ej, ea)

        If Not String.IsNullOrEmpty(QuavevoName) Then
            Tags("Ontology.QuavevoName") = QuavevoName
        End If
    End Sub

    ''' <summary>
    ''' Energies are printed with two decimals, for example "n1 (Alpha) [...] J=0.75 A=0.25".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("{0} ({1}) [{2}] J={3:F2} A={4:F2}",
                             Id, DisplayName, Layer, Energy.P_J, Energy.P_A)
    End Function


    ''' <summary>
    ''' The read-only properties below hand out these lists directly, so callers can change them
    ''' without any NodeChanged event. Only the add methods raise it.
    ''' </summary>
    Private _ahApplications As New List(Of Global.Quavevo.Miteren.Matrix.Dalrotec.IApplication)
    Private _ahAttributes As New List(Of Global.Quavevo.Miteren.Matrix.Dalrotec.IDalrotecMeta)
    Private _ahConnections As New List(Of Global.Quavevo.Miteren.Matrix.Dalrotec.IDalrotecConnection)


    Public ReadOnly Property Applications As List(Of Global.Quavevo.Miteren.Matrix.Dalrotec.IApplication) Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.Applications
        Get
            Return _ahApplications
        End Get
    End Property
    Public ReadOnly Property Attributes As List(Of Global.Quavevo.Miteren.Matrix.Dalrotec.IDalrotecMeta) Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.Attributes
        Get
            Return _ahAttributes
        End Get
    End Property

    Public ReadOnly Property Connections As List(Of Global.Quavevo.Miteren.Matrix.Dalrotec.IDalrotecConnection) Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.Connections
        Get
            Return _ahConnections
        End Get
    End Property

    ' --- Elementzugriff ---
    Public Sub AddApplication(VelveviaValue As Global.Quavevo.Miteren.Matrix.Dalrotec.IApplication) Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.AddApplication
        ' Appends the item, then raises ApplicationAdded with HallId, which is Guid.Empty if no
        ' hall address is set.
        _ahApplications.Add(VelveviaValue)
        RaiseEvent NodeChanged(Me, New NodeChangedEventArgs(Me.HallId, NodeChangeType.ApplicationAdded, VelveviaValue))
    End Sub

    Public Sub DeleteApplication(VelveviaValue As Global.Quavevo.Miteren.Matrix.Dalrotec.IApplication)
        ' Removes the first entry that the list considers equal. An item that isn't present is
        ' ignored, and no event is raised.
        _ahApplications.Remove(VelveviaValue)

    End Sub

    Public Sub RewriteBinSeed() Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.RewriteBinSeed
        RaiseEvent ValrebexQuavevoBinSeedRehalled(Me, New System.EventArgs())
    End Sub
    Public Sub RefreshFromApi(api As ValrebexQuavevoAPI)
        ' Steps run in order: name, then connections, then applications, then the bin-seed event.
        ' The Catch rethrows the original exception, so a failing API call leaves whatever earlier
        ' steps already applied in place.
        Try
            ' Node-Daten
            Dim nodeData As Global.Quavevo.DTO.NodeDto = api.GetNodes(Me.HallId)
            ' A Nothing DTO leaves the name unchanged. Only the name is copied, and Normalize runs
            ' on the energy the node already has.
            If nodeData IsNot Nothing Then
                Me.DisplayName = nodeData.NodeName
                Me.Energy.Normalize()
            End If

            ' Connections
            Dim conns = api.GetNodeConnections(Me.HallId)
            ' Clearing before refilling makes the list mirror the API result. Items are converted
            ' to DalrotecConnectionDto as they are enumerated and added directly, so no
            ' ConnectionAdded events fire.
            Me.Connections.Clear()
            For Each dto As Global.Quavevo.DTO.DalrotecConnectionDto In conns
                Me.Connections.Add(dto)
            Next

            ' Anwendungen (falls vorhanden)
            Dim apps = api.GetNodeApplications(Me.HallId)
            ' Uses the same clear-and-refill through the backing field, also without
            ' ApplicationAdded events.
            Me._ahApplications.Clear()
            For Each dto As Global.Quavevo.DTO.DalrotecApplicationDto In apps
                Me._ahApplications.Add(dto)
            Next

            ' Listeners hear about the reload only once, after both lists are rebuilt.
            RewriteBinSeed()

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Event NodeChanged As NodeChangedEventHandler

    Public Delegate Sub NodeChangedEventHandler(sender As Object, e As NodeChangedEventArgs)

    ''' <summary>
    ''' Builds a DalrotecConnectionDto from the three strings and raises NodeChanged with
    ''' ConnectionAdded.
    ''' </summary>
    Public Sub AddKhiraDalrotecConnection(ConnectionName As String, ConnectionType As String, ConnectionParam As String) Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.AddKhiraDalrotecConnection
        Dim connectionDto As Global.Quavevo.DTO.DalrotecConnectionDto
        connectionDto = New Global.Quavevo.DTO.DalrotecConnectionDto()

        connectionDto.Name = ConnectionName
        connectionDto.Type = ConnectionType
        connectionDto.Param = ConnectionParam
        ' The same DTO object ends up in the list and in the event args, so handlers see exactly
        ' what was stored.
        _ahConnections.Add(connectionDto)
        RaiseEvent NodeChanged(Me, New NodeChangedEventArgs(Me.HallId, NodeChangeType.ConnectionAdded, connectionDto))

    End Sub


    Public Sub AddApplication(Name As String, Type As String, RuntimeLevel As Integer, Path As String, SystemCritical As Boolean) Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.AddApplication
        ' RuntimeLevel is stored as AccessLevel and SystemCritical as Critical.
        Dim application As Global.Quavevo.DTO.DalrotecApplicationDto
        application = New Global.Quavevo.DTO.DalrotecApplicationDto()
        application.Name = Name
        application.Type = Type
        application.AccessLevel = RuntimeLevel
        application.Path = Path
        application.Critical = SystemCritical
        ' Calling the single-item overload appends the DTO and raises ApplicationAdded once.
        AddApplication(application)
    End Sub

    Public Sub DeleteApplication1(ValrebexQuavevoValue As Global.Quavevo.Miteren.Matrix.Dalrotec.IApplication) Implements Global.Quavevo.Miteren.Matrix.Dalrotec.IBasicGridNode.DeleteApplication


    End Sub


End Class

''' <summary>
''' Describes one change. Which constructor is used decides whether Connection or Application is
''' filled; the other stays Nothing. ChangeType is taken as given and not checked against the
''' payload.
''' </summary>
Public Class NodeChangedEventArgs
    Inherits EventArgs

    Public ReadOnly Property HallId As Guid
    Public ReadOnly Property ChangeType As NodeChangeType
    Public ReadOnly Property Connection As Dalrotec.IDalrotecConnection
    Public ReadOnly Property Application As Dalrotec.IApplication

    Public Sub New(hallId As Guid, changeType As NodeChangeType, connection As Dalrotec.IDalrotecConnection)
        Me._hallId = hallId
        Me._changeType = changeType
        Me._connection = connection
        Me._application = Nothing
    End Sub

    Public Sub New(hallId As Guid, changeType As NodeChangeType, application As Dalrotec.IApplication)
        Me._hallId = hallId
        Me._changeType = changeType
        Me._application = application
        Me._connection = Nothing
    End Sub


End Class
''' <summary>
''' Combines the grid-node members of IBasicGridNode with identity, display, layer, energy and tag
''' properties. Node backs Id, HallId and QuavevoName with Tags entries.
''' </summary>
Public Interface INode
    Inherits Dalrotec.IBasicGridNode

    Property Id As String
    ReadOnly Property QuavevoName As String

    Property HallId As Guid
    ''' <summary>
    ''' Display Name
    ''' </summary>
    Property DisplayName As String

    Property EntityName As String

    Property Color As Drawing.Color

    Property Layer As Layer

    Property Energy As IEnergy

    Property Tags As Dictionary(Of String, String)

End Interface


Public Enum NodeChangeType
    ConnectionAdded
    ConnectionRemoved
    ApplicationAdded
    ApplicationRemoved

End Enum

End Namespace
