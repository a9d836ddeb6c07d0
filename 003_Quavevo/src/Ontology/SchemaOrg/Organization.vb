' Plain property bag for a schema.org organization. It holds identifier codes (DUNS, GLN, ISIC,
' LEI, NAICS, tax and VAT IDs), contact fields, founding date and places, a logo Uri, and links to
' people and other organizations. FoundingDate is nullable, so an unknown date stays empty.
Namespace Ontology.SchemaOrg

    Public Class Organization : Inherits Thing


        ''' <summary>
        ''' None of the list properties has an initializer, so each is Nothing until a caller
        ''' assigns a list before adding entries.
        ''' </summary>
        Public Property Alumni As List(Of Person)

        Public Property AreaServed As String

        Public Property Award As List(Of String)

        Public Property Brand As List(Of Organization)

        Public Property Department As List(Of Organization)

        Public Property Duns As String

        Public Property Email As String

        Public Property Employee As List(Of Person)

        Public Property FaxNumber As String

        Public Property Founder As List(Of Person)

        Public Property FoundingDate As Date?

        Public Property FoundingLocation As Place

        Public Property Funder As List(Of Organization)

        Public Property GlobalLocationNumber As String

        Public Property IsicV4 As String

        Public Property LegalName As String

        Public Property LeiCode As String

        Public Property Location As Place

        Public Property Logo As Uri

        Public Property Member As List(Of Person)

        Public Property MemberOf As List(Of Organization)

        Public Property Naics As String

        Public Property NumberOfEmployees As PropertyValue

        Public Property [ParentOrganization] As Organization

        Public Property Sponsor As List(Of Organization)

        Public Property SubOrganization As List(Of Organization)

        Public Property TaxID As String

        Public Property Telephone As String

        Public Property VatID As String

    End Class

End Namespace
