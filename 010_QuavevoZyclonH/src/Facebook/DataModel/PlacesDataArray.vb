' Maps a response whose "data" member lists places into a FacebookPlace array, and exposes that
' array to For Each through IEnumerable.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace Facebook.DataModel
    <DataContract()> _
    Public Class PlacesDataArray
        Implements IEnumerable

        <DataMember(Name:="data")> _
        Public Property ArrayOfPlaces() As FacebookPlace()

        ''' <summary>
        ''' Delegates to the array's own enumerator; if the response had no "data" member,
        ''' ArrayOfPlaces is Nothing and this call throws.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return ArrayOfPlaces.GetEnumerator()
        End Function
    End Class

    <DataContract()> _
    Public Class FacebookPlace
        Inherits FacebookObject

        <DataMember()> _
        Public Property created_time As String

        <DataMember()> _
        Public Property place As FacebookPlaceObject

    End Class

End Namespace
