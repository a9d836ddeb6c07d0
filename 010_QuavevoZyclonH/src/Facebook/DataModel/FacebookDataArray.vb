' Data contract for a list response: a data list of FacebookObject items with the paging object
' that accompanies it.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace Facebook.DataModel

    <DataContract()> _
    Public Class FacebookDataArray
        <DataMember()> _
        Public Property data() As New List(Of FacebookObject)

        <DataMember()> _
        Public Property paging As FacebookPagingObject

    End Class

End Namespace
