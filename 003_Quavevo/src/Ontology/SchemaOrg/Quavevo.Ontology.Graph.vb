Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.Text

Namespace Ontology.SchemaOrg
    ''' <summary>
    ''' Generische Collection für JSON-LD-Items.
    ''' Kann mit beliebigen Quavevo.Ontology.SchemaOrg.Thing-Objekten gefüllt werden und
    ''' liefert mit ToJSONLD() ein JSON-LD-Payload im Format:
    '''
    ''' {
    '''   "@context": "https://schema.org",
    '''   "@graph": [ ... items ... ]
    ''' }
    '''
    ''' </summary>
    <DataContract()>
    Public Class Graph : Implements IEnumerable(Of Thing), IToJSONLD

        ''' <summary>
        ''' Standard-Kontext für JSON-LD.
        ''' </summary>
        <DataMember(Name:="@context")>
        Public Property Context As String = "https://schema.org"

        ''' <summary>
        ''' Liste der JSON-LD-Items als Quavevo.Ontology.SchemaOrg.Thing.
        ''' </summary>
        <DataMember(Name:="@graph")>
        Public Property Items As New List(Of Thing)

        ''' <summary>
        ''' Fügt ein Quavevo.Ontology.SchemaOrg.Thing in die Collection ein.
        ''' </summary>
        Public Sub Add(item As Thing)
            ' Nothing is accepted and stored as a null item.
            Items.Add(item)
        End Sub

        Public Function ToJSONLD() As String Implements IToJSONLD.ToJSONLD
            ' Using the runtime type includes members of any subclass of Graph.
            ' The items' own types are handed over as known types, since Items holds subclasses of Thing.
            Dim ser = New DataContractJsonSerializer(Me.GetType(), Items.Where(Function(i) i IsNot Nothing).Select(Function(i) i.GetType()).Distinct())
            Using ms = New MemoryStream()
                ser.WriteObject(ms, Me)
                ' DataContractJsonSerializer writes UTF-8. It also escapes "/" as "\/", so the
                ' context appears as "https:\/\/schema.org".
                Return Encoding.UTF8.GetString(ms.ToArray())
            End Using
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Thing) Implements IEnumerable(Of Thing).GetEnumerator
            ' This enumerates the live list, so adding items during a loop throws
            ' InvalidOperationException.
            Return Items.GetEnumerator()
        End Function

        Public Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function

        ''' <summary>
        ''' Optional: Mehrere Items auf einmal hinzufügen.
        ''' </summary>
        Public Sub AddRange(items As IEnumerable(Of Thing))
            ' A Nothing argument throws ArgumentNullException from List.AddRange.
            Me.Items.AddRange(items)
        End Sub
    End Class
End Namespace
