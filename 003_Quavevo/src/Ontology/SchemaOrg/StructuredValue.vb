' Abstract base for value types. SchemaTypeName supplies a type label that subclasses override,
' and it is not serialized.
Imports System.Runtime.Serialization

Namespace Ontology.SchemaOrg
    <DataContract()>
    Public MustInherit Class StructuredValue
        Inherits Intangible

        Public Overridable ReadOnly Property SchemaTypeName As String
            Get
                Return "StructuredValue"
            End Get
        End Property

    End Class
End Namespace
