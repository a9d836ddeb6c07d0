' Data objects for the matrix graph. EdgeDto links two node Guids with a type and a decimal
' weight, and NodeDto carries a node's two identifiers, names, two decimal values and content
' strings. The connection and application objects implement the Dalrotec interfaces, so the same
' instances serve interface-based code and serialization. NodeDto, DalrotecConnectionDto and
' DalrotecApplicationDto are the payload types of the bulk commit entries.
Imports System.Runtime.Serialization

Namespace DTO

    <Runtime.Serialization.DataContract>
    Public Class EdgeDto
        <Runtime.Serialization.DataMember>
        Public Property SourceNodeId As Guid
        <Runtime.Serialization.DataMember>
        Public Property TargetNodeId As Guid
        <Runtime.Serialization.DataMember>
        Public Property EdgeType As String
        ''' <summary>
        ''' Decimal keeps the weight exact instead of using binary floating point.
        ''' </summary>
        <Runtime.Serialization.DataMember>
        Public Property Weight As Decimal
    End Class

    ''' <summary>
    ''' Id is serialized but is not part of IDalrotecConnection, so code that sees only the interface
    ''' cannot read it.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    Public Class DalrotecConnectionDto
        Implements Quavevo.Miteren.Matrix.Dalrotec.IDalrotecConnection

        <Runtime.Serialization.DataMember>
        Public Property Id As Guid
        <Runtime.Serialization.DataMember>
        Public Property Name As String Implements Miteren.Matrix.Dalrotec.IDalrotecConnection.Name
        <Runtime.Serialization.DataMember>
        Public Property Type As String Implements Miteren.Matrix.Dalrotec.IDalrotecConnection.Type
        <Runtime.Serialization.DataMember>
        Public Property Param As String Implements Miteren.Matrix.Dalrotec.IDalrotecConnection.Param

        ''' <summary>
        ''' Node always becomes Name, and it becomes Id only when it parses as a Guid. A Guid string
        ''' therefore sets both, while a plain name such as "Pump" leaves Id as it was, which on a
        ''' new object is Guid.Empty.
        ''' </summary>
        Public Sub EditEntity(Node As String, ConnectionType As String, ConnectionParam As String) Implements Miteren.Matrix.Dalrotec.IDalrotecConnection.EditEntity
            Dim entId As Guid
            If Guid.TryParse(Node, entId) Then
                Me.Id = entId
            End If
            Me.Name = Node
            Me.Type = ConnectionType
            Me.Param = ConnectionParam
        End Sub
    End Class

    ''' <summary>
    ''' As with the connection object, Id is serialized but is bound to no IApplication member,
    ''' while the other five properties are.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    Public Class DalrotecApplicationDto
        Implements Quavevo.Miteren.Matrix.Dalrotec.IApplication
        <Runtime.Serialization.DataMember>
        Public Property Id As Guid
        <Runtime.Serialization.DataMember>
        Public Property Name As String Implements Miteren.Matrix.Dalrotec.IApplication.Name
        <Runtime.Serialization.DataMember>
        Public Property Path As String Implements Miteren.Matrix.Dalrotec.IApplication.Path
        <Runtime.Serialization.DataMember>
        Public Property Type As String Implements Miteren.Matrix.Dalrotec.IApplication.Type
        <Runtime.Serialization.DataMember>
        Public Property AccessLevel As Integer Implements Miteren.Matrix.Dalrotec.IApplication.AccessLevel
        <Runtime.Serialization.DataMember>
        Public Property Critical As Boolean Implements Miteren.Matrix.Dalrotec.IApplication.Critical
    End Class

    ''' <summary>
    ''' Eine einzelne Data Transfer Object (DTO) Entität, die einen Node repräsentiert. Das Objekt dient zum Datenaustausch mit der zentralen Matrix.
    ''' </summary>
    <Runtime.Serialization.DataContract()>
    Public Class NodeDto
        ''' <summary>
        ''' Primärschlüssel, die interne Datenbank-ID.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public Property Id As Integer
        ''' <summary>
        ''' A Guid key held alongside the integer database Id, so a node carries two independent
        ''' identifiers.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public Property HallAddress As Guid
        ''' <summary>
        ''' Der locale Name des Nodes.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public Property NodeName As String
        <Runtime.Serialization.DataMember()>
        Public Property QuavevoName As String
        ''' <summary>
        ''' Eine kompakte Beschreibung des Nodes.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public Property NodeDescription As String
        ''' <summary>
        ''' LocJ and LocH are both decimal and are serialized under their property names.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public Property LocJ As Decimal

        <Runtime.Serialization.DataMember()>
        Public Property LocH As Decimal
        ''' <summary>
        ''' Self, Html and Image are plain strings, and this object does not interpret their
        ''' content.
        ''' </summary>
        <Runtime.Serialization.DataMember>
        Public Property Self As String
        <Runtime.Serialization.DataMember>
        Public Property Html As String
        <Runtime.Serialization.DataMember>
        Public Property Image As String
        ''' <summary>
        ''' Held as a single string rather than a collection, and nothing here parses it into nodes.
        ''' </summary>
        <Runtime.Serialization.DataMember>
        Public Property SubNodes As String
    End Class

End Namespace
