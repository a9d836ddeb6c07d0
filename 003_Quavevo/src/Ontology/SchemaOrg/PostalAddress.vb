' Holds a postal address as a data contract named PostalAddress. Every member sets
' EmitDefaultValue to False, so only filled fields appear in the JSON. AddressCountry and Geo are
' typed as Object so they can hold either plain text or a structured value. The two With methods
' set the country and return the same instance for call chaining.
Imports System.Runtime.Serialization

Namespace Ontology.SchemaOrg
    <DataContract(Name:="PostalAddress")>
    Public Class PostalAddress
        Inherits Thing

        <DataMember(Name:="streetAddress", EmitDefaultValue:=False)>
        Public Property StreetAddress As String
        <DataMember(Name:="postOfficeBoxNumber", EmitDefaultValue:=False)>
        Public Property PostOfficeBoxNumber As String
        <DataMember(Name:="addressLocality", EmitDefaultValue:=False)>
        Public Property AddressLocality As String
        <DataMember(Name:="addressRegion", EmitDefaultValue:=False)>
        Public Property AddressRegion As String
        <DataMember(Name:="postalCode", EmitDefaultValue:=False)>
        Public Property PostalCode As String
        ''' <summary>
        ''' Typed as Object so it can hold either a country code or name string or a richer country
        ''' object; the With methods below are the setters meant for each case.
        ''' </summary>
        <DataMember(Name:="addressCountry", EmitDefaultValue:=False)>
        Public Property AddressCountry As Object
        <DataMember(Name:="floorLevel", EmitDefaultValue:=False)>
        Public Property FloorLevel As String
        <DataMember(Name:="unitNumber", EmitDefaultValue:=False)>
        Public Property UnitNumber As String
        <DataMember(Name:="streetNumber", EmitDefaultValue:=False)>
        Public Property StreetNumber As String
        <DataMember(Name:="streetAddressLine1", EmitDefaultValue:=False)>
        Public Property StreetAddressLine1 As String
        <DataMember(Name:="streetAddressLine2", EmitDefaultValue:=False)>
        Public Property StreetAddressLine2 As String
        <DataMember(Name:="streetAddressLine3", EmitDefaultValue:=False)>
        Public Property StreetAddressLine3 As String
        <DataMember(Name:="postalCodePrefix", EmitDefaultValue:=False)>
        Public Property PostalCodePrefix As String
        <DataMember(Name:="addressRegionCode", EmitDefaultValue:=False)>
        Public Property AddressRegionCode As String
        <DataMember(Name:="geo", EmitDefaultValue:=False)>
        Public Property Geo As Object

        ''' <summary>
        ''' Stores the text and returns this same instance. For example, New
        ''' PostalAddress().WithCountryText("DE") leaves AddressCountry holding the string "DE",
        ''' ready for further chained calls.
        ''' </summary>
        Public Function WithCountryText(countryCodeOrName As String) As PostalAddress
            AddressCountry = countryCodeOrName
            Return Me
        End Function
        ''' <summary>
        ''' Same chaining pattern as WithCountryText; whichever of the two methods is called last
        ''' decides the stored country.
        ''' </summary>
        Public Function WithCountryObject(country As Object) As PostalAddress
            AddressCountry = country
            Return Me
        End Function

    End Class
End Namespace
