' Represents an amount with optional bounds and unit. Members have no explicit names, so the JSON
' keys are the property names themselves, and unset nullable decimals are left out.
Imports System.Runtime.Serialization

Namespace Ontology.SchemaOrg
    <DataContract()>
    Public Class QuantitativeValue
        Inherits StructuredValue

        <DataMember(EmitDefaultValue:=False)>
        Public Property Value As Decimal?
        <DataMember(EmitDefaultValue:=False)>
        Public Property UnitCode As String
        <DataMember(EmitDefaultValue:=False)>
        Public Property UnitText As String
        <DataMember(EmitDefaultValue:=False)>
        Public Property MinValue As Decimal?
        <DataMember(EmitDefaultValue:=False)>
        Public Property MaxValue As Decimal?
        <DataMember(EmitDefaultValue:=False)>
        Public Property ValueReference As Thing

        Public Overrides ReadOnly Property SchemaTypeName As String
            Get
                Return "QuantitativeValue"
            End Get
        End Property

    End Class
End Namespace
