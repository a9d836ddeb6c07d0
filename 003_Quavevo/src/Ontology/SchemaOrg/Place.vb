' Models a place as a Thing subclass whose properties carry no DataMember attributes of their own.
' Address and Geo satisfy ILocatable, so code that works through that interface reads them
' directly. ContainedInPlace and ContainsPlace link places into a hierarchy, and the nullable
' Boolean and Integer members leave unknown facts as Nothing instead of False or zero.
Namespace Ontology.SchemaOrg
    Public Class Place
        Inherits Thing
        Implements ILocatable

        Public Property Address As PostalAddress Implements ILocatable.Address
        Public Property AggregateRating As PropertyValue
        Public Property AmenityFeature As List(Of PropertyValue)
        Public Property BranchCode As String
        Public Property ContainedInPlace As Place
        Public Property ContainsPlace As List(Of Place)
        Public Property FaxNumber As String
        Public Property Geo As GeoCoordinates Implements ILocatable.Geo
        Public Property GlobalLocationNumber As String
        Public Property HasMap As Uri
        Public Property IsAccessibleForFree As Boolean?
        Public Property IsicV4 As String
        Public Property Logo As Uri
        Public Property MaximumAttendeeCapacity As Integer?
        Public Property Photo As Uri
        Public Property PublicAccess As Boolean?
        Public Property Review As List(Of PropertyValue)
        Public Property Slogan As String
        Public Property SmokingAllowed As Boolean?
        Public Property Telephone As String

    End Class
End Namespace
