' Abstract root of the schema.org hierarchy, holding the JSON-LD @context and @type keys plus the
' members shared by every entity. ToJSONLD serializes whatever derived instance it is called on
' into a JSON string, and AddToGraph passes the instance to a Graph.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.IO
Imports System.Text

Namespace Ontology.SchemaOrg

    <DataContract()>
    Public MustInherit Class Thing
        Implements IToJSONLD

        <DataMember(Name:="@context")>
        Public Property Context As String = "https://schema.org"
        ''' <summary>
        ''' Every subclass shown here keeps this default of "Thing", so set it before serializing
        ''' when the output should name a specific type.
        ''' </summary>
        <DataMember(Name:="@type")>
        Public Property Type As String = "Thing"
        <DataMember(Name:="additionalType")>
        Public Property AdditionalType As Uri
        <DataMember(Name:="alternateName")>
        Public Property AlternateName As String
        <DataMember(Name:="description")>
        Public Property Description As String
        <DataMember(Name:="disambiguatingDescription")>
        Public Property DisambiguatingDescription As String
        <DataMember(Name:="identifier")>
        Public Property Identifier As PropertyValue
        <DataMember(Name:="image")>
        Public Property Image As Uri
        <DataMember(Name:="mainEntityOfPage")>
        Public Property MainEntityOfPage As Uri
        <DataMember(Name:="name")>
        Public Property Name As String
        <DataMember(Name:="sameAs")>
        Public Property SameAs As Uri
        <DataMember(Name:="url")>
        Public Property Url As Uri

#Region "Methods"

        Public Function ToJSONLD() As String Implements IToJSONLD.ToJSONLD
            ' Built from the runtime type rather than Thing, so members declared on the derived
            ' class, such as Person's, are serialized as well.
            Dim serializer As New DataContractJsonSerializer(Me.GetType())

            Using stream As New MemoryStream()
                serializer.WriteObject(stream, Me)
                ' DataContractJsonSerializer writes UTF-8 by default, so decoding the whole buffer
                ' as UTF-8 gives back the JSON text.
                Dim sJson As String = Encoding.UTF8.GetString(stream.ToArray)
                Return sJson
            End Using
        End Function

        Public Sub AddToGraph(Graph As Graph)
            Graph.Add(Me)
        End Sub

#End Region

    End Class

End Namespace
