' Maps schema.org GeoCoordinates for data-contract JSON, letting latitude, longitude and elevation
' each be either a number or free text. The public nullable doubles and the *Text strings are
' ignored by the serializer. The private *Raw Object properties are the serialized members: each
' emits the number if one is present, otherwise the text, otherwise nothing. On read, the Raw
' setters send numeric values to the double and any other non-null value to the text, clearing the
' other field. FromNumeric and WithElevationMeters build instances from plain numbers.
Imports System.Runtime.Serialization

Namespace Ontology.SchemaOrg

    ''' <summary>
    ''' The KnownType entry allows a PostalAddress to be serialized through the Object-typed Address
    ''' property.
    ''' </summary>
    <DataContract(Name:="GeoCoordinates")>
    <KnownType(GetType(Quavevo.Ontology.SchemaOrg.PostalAddress))>
    Public Class GeoCoordinates

        Private Const PropLatitude As String = "Latitude"
        Private Const PropLongitude As String = "Longitude"

        <DataMember(Name:="@context", EmitDefaultValue:=False)>
        Public Property Context As String = "https://schema.org"

        <DataMember(Name:="@type", EmitDefaultValue:=False)>
        Public Property Type As String = "GeoCoordinates"

        ' Numerische Werte
        <IgnoreDataMember>
        Public Property Latitude As Double?

        <DataMember(Name:="latitude", EmitDefaultValue:=False)>
        Private Property LatitudeRaw As Object
            Get
                ' The number wins over the text: with Latitude 53.1 and LatitudeText "53°N", 53.1
                ' is emitted.
                If Latitude.HasValue Then Return Latitude.Value
                If Not String.IsNullOrEmpty(LatitudeText) Then Return LatitudeText
                Return Nothing
            End Get
            Set(value As Object)
                Select Case True
                    ' Only Double, Single and Decimal count as numeric. An Integer 53 falls to the
                    ' next case and ends up as the text "53".
                    Case TypeOf value Is Double, TypeOf value Is Single, TypeOf value Is Decimal
                        Latitude = Convert.ToDouble(value)
                        LatitudeText = Nothing
                    ' A string such as "53.5" stays text, and Latitude is cleared.
                    Case value IsNot Nothing
                        Latitude = Nothing
                        LatitudeText = value.ToString()
                    ' Nothing clears both the number and the text.
                    Case Else
                        Latitude = Nothing
                        LatitudeText = Nothing
                End Select
            End Set
        End Property

        <IgnoreDataMember>
        Public Property Longitude As Double?

        ''' <summary>
        ''' This works the same way as LatitudeRaw, applied to Longitude and LongitudeText.
        ''' </summary>
        <DataMember(Name:="longitude", EmitDefaultValue:=False)>
        Private Property LongitudeRaw As Object
            Get
                If Longitude.HasValue Then Return Longitude.Value
                If Not String.IsNullOrEmpty(LongitudeText) Then Return LongitudeText
                Return Nothing
            End Get
            Set(value As Object)
                Select Case True
                    Case TypeOf value Is Double, TypeOf value Is Single, TypeOf value Is Decimal
                        Longitude = Convert.ToDouble(value)
                        LongitudeText = Nothing
                    Case value IsNot Nothing
                        Longitude = Nothing
                        LongitudeText = value.ToString()
                    Case Else
                        Longitude = Nothing
                        LongitudeText = Nothing
                End Select
            End Set
        End Property

        ' Rohtexte

        <IgnoreDataMember>
        Public Property LatitudeText As String

        <IgnoreDataMember>
        Public Property LongitudeText As String

        <IgnoreDataMember>
        Public Property Elevation As Double?

        <IgnoreDataMember>
        Public Property ElevationText As String

        ''' <summary>
        ''' This works the same way as LatitudeRaw, applied to Elevation and ElevationText.
        ''' </summary>
        <DataMember(Name:="elevation", EmitDefaultValue:=False)>
        Private Property ElevationRaw As Object
            Get
                If Elevation.HasValue Then Return Elevation.Value
                If Not String.IsNullOrEmpty(ElevationText) Then Return ElevationText
                Return Nothing
            End Get
            Set(value As Object)
                Select Case True
                    Case TypeOf value Is Double, TypeOf value Is Single, TypeOf value Is Decimal
                        Elevation = Convert.ToDouble(value)
                        ElevationText = Nothing
                    Case value IsNot Nothing
                        Elevation = Nothing
                        ElevationText = value.ToString()
                    Case Else
                        Elevation = Nothing
                        ElevationText = Nothing
                End Select
            End Set
        End Property


        ' Optionale klassische Adressfelder (angepasst)
        <DataMember(Name:="address", EmitDefaultValue:=False)>
        Public Property Address As Object

        <DataMember(Name:="addressCountry", EmitDefaultValue:=False)>
        Public Property AddressCountry As String

        <DataMember(Name:="postalCode", EmitDefaultValue:=False)>
        Public Property PostalCode As String

        <DataMember(Name:="map", EmitDefaultValue:=False)>
        Public Property Map As String

        ' Praktische Utility: Kürzester Weg, nur numerische Version
        Public shared Function FromNumeric(lat As Double, lon As Double) As GeoCoordinates
            ' The text fields and Elevation stay Nothing, so only the numeric branches serialize.
            Return New GeoCoordinates With {.Latitude = lat, .Longitude = lon}
        End Function

        ''' <summary>
        ''' This mutates and returns the same instance for chaining. ElevationText is not cleared,
        ''' but the getter prefers the number anyway.
        ''' </summary>
        Public Function WithElevationMeters(meters As Double) As GeoCoordinates
            Elevation = meters
            Return Me
        End Function

    End Class

End Namespace
