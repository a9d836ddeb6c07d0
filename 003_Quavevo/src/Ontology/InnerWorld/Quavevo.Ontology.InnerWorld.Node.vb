' Holds one ontology node as a data contract and turns it into the Miteren matrix model.
' GetMatrixOperative builds a standalone Matrix.Node and copies the node's metadata onto it as
' "Ontology.*" tags. AddToEntityRegistry writes the same keys as attributes on a new Entity and
' registers that entity. EnsureInGraph first calls AddToEntityRegistry and then hands the entity
' to EntityFactories.AddEntityNode, keyed by the Id string. Text values pass through Safe, which
' turns Nothing into an empty string and trims the rest, and decimals are written in invariant
' culture.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Runtime.Serialization

Namespace Ontology.InnerWorld

    ''' <summary>
    ''' Represents a Quavevo.Ontology.Node.
    ''' </summary>
    <DataContract()>
    Public Class Node

        Implements Quavevo.Ontology.IExample(Of Quavevo.Ontology.InnerWorld.Node)

        ''' <summary>
        ''' The Id is rendered with ToString and used as the matrix node key in both
        ''' GetMatrixOperative and EnsureInGraph, and also as the "Ontology.Id" value.
        ''' </summary>
        <DataMember>
        <Description("Provides the unique ID in an underlying database (primary key).")>
        Public Property Id As Integer

        <DataMember>
        <Description("Represents the real name of the node.")>
        Public Property NodeName As String

        <DataMember>
        <Description("Represents the logical name of the node within the Quavevo Ontology.")>
        Public Property QuavevoName As String

        ''' <summary>
        ''' The property name is spelled HallAdress, but the tag and attribute key is
        ''' "Ontology.HallAddress", so lookups must use the key's spelling.
        ''' </summary>
        <DataMember>
        <Description("Represents the unique Hall ID (GUID) under which the node can be uniquely identified. The Hall ID is used to physically address and access the node.")>
        Public Property HallAdress As Guid

        ''' <summary>
        ''' The value is stored as a Decimal and written with invariant culture, so 10.123456 always
        ''' becomes "10.123456", never "10,123456".
        ''' </summary>
        <DataMember>
        <Description("Specifies the longitude (GPS) or the X‑coordinate (geometric system).")>
        Public Property LocJ As Decimal

        <DataMember>
        <Description("Specifies the latitude (GPS) or the Y‑coordinate (geometric system).")>
        Public Property LocH As Decimal

        <DataMember>
        <Description("The node's description is free text and is used for the text‑based representation of the node.")>
        Public Property NodeDescription As String

        <DataMember>
        <Description("Returns the URL to an image of the node. The image serves as the visual representation of the node.")>
        Public Property NodeImage As String

        <DataMember>
        <Description("Represents the node as an HTML document or HTML structure.")>
        Public Property NodePageHTML As String

        ''' <summary>
        ''' Child entries are serialized with the node but are not copied into tags or attributes.
        ''' The property has no initializer, so it is Nothing until assigned.
        ''' </summary>
        <DataMember>
        <Description("Represents the hierarchy of dependent child nodes within the ontology structure.")>
        Public Property SubordinateNodes As Quavevo.Ontology.InnerWorld.SubordinateNodesCollection


        ' Wandelt das Node-Objekt in einen DenisNode nach Matrix um


        Public Function GetMatrixOperative(layer As Quavevo.Miteren.Matrix.Layer,
                                   Optional ej As Double = 0.5,
                                   Optional ea As Double = 0.5) _
            As Quavevo.Miteren.Matrix.Node

            ' The layer, ej and ea arguments pass through unchanged; ej and ea default to 0.5.
            Dim n As New Miteren.Matrix.Node(Id.ToString,
                                            Safe(NodeName),
                                            layer,
                                            ej,
                                            ea)

            ' Tags vorbereiten (falls nicht vorhanden)
            If n.Tags Is Nothing Then n.Tags = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

            ' Hübsche Anzeige im Knoten
            n.DisplayName = Safe(NodeName)

            ' Ontologie-Metadaten
            n.Tags("Ontology.Id") = Id.ToString()
            ' Each assignment overwrites any existing value under the same key.
            n.Tags("Ontology.QuavevoName") = Safe(QuavevoName)
            n.Tags("Ontology.Description") = Safe(NodeDescription)
            n.Tags("Ontology.ImageUrl") = Safe(NodeImage)
            n.Tags("Ontology.PageHtml") = Safe(NodePageHTML)
            n.Tags("Ontology.LocJ") = LocJ.ToString(CultureInfo.InvariantCulture)
            n.Tags("Ontology.LocH") = LocH.ToString(CultureInfo.InvariantCulture)
            ' Guid.ToString gives the hyphenated 32-hex-digit "D" format.
            n.Tags("Ontology.HallAddress") = HallAdress.ToString()

            ' The returned node is not inserted into any graph; the caller must add it.
            Return n
        End Function

        ''' <summary>
        ''' Schreibt das Node-Objekt in ein bestehendes EntityRegistry-Objekt und erzeugt ein entsprechendes Entity-Objekt.
        ''' </summary>
        ''' <param name="reg"></param>
        ''' <param name="color"></param>
        ''' <returns></returns>
        Public Function AddToEntityRegistry(reg As Quavevo.Miteren.Matrix.EntityRegistry,
                               Optional color As Color = Nothing) _
            As Quavevo.Miteren.Matrix.Amageddon.Entity

            ' A null registry returns Nothing before any entity is built. EnsureInGraph checks
            ' this itself before it calls here.
            If reg Is Nothing Then Return Nothing

            ' Standardfarbe setzen
            If color = Nothing Then color = Color.LightGray

            ' 1. Lokales Entity anlegen
            Dim e As New Miteren.Matrix.Amageddon.Entity(Safe(NodeName), color)

            ' 2. Ontologie-Metadaten als Attribute ablegen (nur eigene Keys überschreiben)
            e.Attributes("Ontology.Id") = Id.ToString()
            ' The keys and values match GetMatrixOperative's tags, so both paths carry the same
            ' metadata.
            e.Attributes("Ontology.QuavevoName") = Safe(QuavevoName)
            e.Attributes("Ontology.Description") = Safe(NodeDescription)
            e.Attributes("Ontology.ImageUrl") = Safe(NodeImage)
            e.Attributes("Ontology.PageHtml") = Safe(NodePageHTML)
            e.Attributes("Ontology.LocJ") = LocJ.ToString(CultureInfo.InvariantCulture)
            e.Attributes("Ontology.LocH") = LocH.ToString(CultureInfo.InvariantCulture)
            e.Attributes("Ontology.HallAddress") = HallAdress.ToString()

            ' 3. In Registry übernehmen
            reg.Register(e)

            ' The entity is already registered at this point, so the caller gets a live registry
            ' member.
            Return e
        End Function

        ''' <summary>
        ''' Legt das Entity in der Registry an und fügt einen Knoten im Graph hinzu.
        ''' Die Node-ID spiegelt deine Ontology-ID wider.
        ''' Danach werden die Ontologie-Tags sicher auf dem Node gesetzt.
        ''' </summary>
        Public Function EnsureInGraph(graph As Quavevo.Miteren.Matrix.MatrixGraph,
                              reg As Quavevo.Miteren.Matrix.EntityRegistry,
                              layer As Quavevo.Miteren.Matrix.Layer,
                              Optional color As Color = Nothing,
                              Optional ej As Double = 0.5,
                              Optional ea As Double = 0.5) _
            As Quavevo.Miteren.Matrix.Node

            ' If either argument is null, nothing is registered. Otherwise the entity is
            ' registered before AddEntityNode runs, so it stays registered even if that call
            ' throws.
            If graph Is Nothing OrElse reg Is Nothing Then Return Nothing

            ' 1. Entity in Registry anlegen (inkl. Ontologie-Attributen)
            Dim entity = AddToEntityRegistry(reg, color)

            ' 2. Node über Factory anlegen (Wiederverwendung & AutoEdge-Kopplung)
            Dim n As Miteren.Matrix.Node = _
                Miteren.Matrix.EntityFactories.AddEntityNode(graph, reg, Id.ToString, entity, layer, ej, ea)

            ' 3. Node-Tags sicherstellen (nur setzen, wenn nicht vorhanden)
            If n.Tags Is Nothing Then n.Tags = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            ' Only "Ontology.Id" is ensured here, and only when it is absent. The other ontology
            ' values live in the entity's attributes, not in the node's tags.
            If Not n.Tags.ContainsKey("Ontology.Id") Then n.Tags("Ontology.Id") = Id.ToString()

            Return n
        End Function

        ''' <summary>
        ''' Hilfsfunktion: Null oder Whitespace neutralisieren.
        ''' </summary>
        Private Shared Function Safe(s As String) As String
            ' Because of this check, tags and attributes never receive Nothing from the text
            ' fields.
            If s Is Nothing Then Return String.Empty
            ' Trim strips the ends, so "  Hall A " becomes "Hall A" and a whitespace-only name
            ' becomes empty.
            Return s.Trim()
        End Function

        Public Function GetJSON() As String

            Return SerializeObject(Of Node)(Me)
        End Function

        ''' <summary>
        ''' Returns a fresh instance that ignores Me. SubordinateNodes is left Nothing.
        ''' </summary>
        Public Function GetExample() As Quavevo.Ontology.InnerWorld.Node Implements Quavevo.Ontology.IExample(Of Quavevo.Ontology.InnerWorld.Node).GetExample

            Return New Quavevo.Ontology.InnerWorld.Node With {
                .Id = 101,
                .NodeName = "ExampleNode",
                .QuavevoName = "Demo Objekt",
                .HallAdress = Guid.Empty,
                .LocJ = 10.123456D,
                .LocH = 53.123456D,
                .NodeDescription = "Dies ist ein Beispielknoten zur Demonstration der API-Response-Struktur.",
                .NodeImage = "/api/v1/grid/nodes/example-node/image",
                .NodePageHTML = "/api/v1/grid/nodes/example-node/html"
            }

        End Function

    End Class


End Namespace
