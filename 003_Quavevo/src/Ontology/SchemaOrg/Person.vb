' Describes a person as a data contract whose members serialize under schema.org's camelCase
' property names, inheriting the @context and @type keys, the common Thing members and ToJSONLD
' from the base class. Related entities are nested by value: Organization, Place and PropertyValue
' objects, and lists of other Person instances for family and social links, so serializing one
' person writes out everything reachable from it. Colleague is held as a list of Uri references
' instead of nested objects. No member sets EmitDefaultValue to False, so unset references and
' empty dates are written as null.
Imports System.Runtime.Serialization

Namespace Ontology.SchemaOrg

    <DataContract()>
    Public Class Person
        Inherits Thing

        <DataMember(Name:="additionalName")>
        Public Property AdditionalName As String
        <DataMember(Name:="affiliation")>
        Public Property Affiliation As Organization
        <DataMember(Name:="alumniOf")>
        Public Property AlumniOf As Organization
        <DataMember(Name:="award")>
        Public Property Award As List(Of String)
        ''' <summary>
        ''' Nullable so an unknown birth date stays Nothing and serializes as null instead of a
        ''' default date; DeathDate follows the same rule.
        ''' </summary>
        <DataMember(Name:="birthDate")>
        Public Property BirthDate As Date?
        <DataMember(Name:="birthPlace")>
        Public Property BirthPlace As Place
        <DataMember(Name:="brand")>
        Public Property Brand As Organization
        ''' <summary>
        ''' Children, Knows, Parent, RelatedTo, Sibling and Spouse nest whole Person objects, and
        ''' serialization follows each one in turn. Fill them so that no person can reach itself
        ''' through these links.
        ''' </summary>
        <DataMember(Name:="children")>
        Public Property Children As List(Of Person)
        <DataMember(Name:="colleague")>
        Public Property Colleague As List(Of Uri)
        <DataMember(Name:="deathDate")>
        Public Property DeathDate As Date?
        <DataMember(Name:="deathPlace")>
        Public Property DeathPlace As Place
        <DataMember(Name:="duns")>
        Public Property Duns As String
        <DataMember(Name:="email")>
        Public Property Email As String
        <DataMember(Name:="familyName")>
        Public Property FamilyName As String
        <DataMember(Name:="faxNumber")>
        Public Property FaxNumber As String
        <DataMember(Name:="funder")>
        Public Property Funder As Organization
        <DataMember(Name:="gender")>
        Public Property Gender As String
        <DataMember(Name:="givenName")>
        Public Property GivenName As String
        <DataMember(Name:="globalLocationNumber")>
        Public Property GlobalLocationNumber As String
        <DataMember(Name:="height")>
        Public Property Height As PropertyValue
        <DataMember(Name:="homeLocation")>
        Public Property HomeLocation As Place
        <DataMember(Name:="honorificPrefix")>
        Public Property HonorificPrefix As String
        <DataMember(Name:="honorificSuffix")>
        Public Property HonorificSuffix As String
        <DataMember(Name:="isicV4")>
        Public Property IsicV4 As String
        <DataMember(Name:="jobTitle")>
        Public Property JobTitle As String
        <DataMember(Name:="knows")>
        Public Property Knows As List(Of Person)
        <DataMember(Name:="memberOf")>
        Public Property MemberOf As Organization
        <DataMember(Name:="naics")>
        Public Property Naics As String
        <DataMember(Name:="netWorth")>
        Public Property NetWorth As PropertyValue
        <DataMember(Name:="parent")>
        Public Property Parent As List(Of Person)
        <DataMember(Name:="publishingPrinciples")>
        Public Property PublishingPrinciples As Uri
        <DataMember(Name:="relatedTo")>
        Public Property RelatedTo As List(Of Person)
        <DataMember(Name:="sibling")>
        Public Property Sibling As List(Of Person)
        <DataMember(Name:="spouse")>
        Public Property Spouse As Person
        <DataMember(Name:="sponsor")>
        Public Property Sponsor As Organization
        <DataMember(Name:="taxID")>
        Public Property TaxID As String
        <DataMember(Name:="telephone")>
        Public Property Telephone As String
        <DataMember(Name:="vatID")>
        Public Property VatID As String
        <DataMember(Name:="weight")>
        Public Property Weight As PropertyValue
        <DataMember(Name:="workLocation")>
        Public Property WorkLocation As Place
        <DataMember(Name:="worksFor")>
        Public Property WorksFor As Organization

    End Class

End Namespace
