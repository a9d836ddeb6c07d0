' Carries a named value with an optional unit, reference Uri and description, used by
' Thing.Identifier and by Person's height, weight and net worth.
Namespace Ontology.SchemaOrg
    Public Class PropertyValue
        Inherits StructuredValue

        Public Property PropertyID As String
        Public Property Value As String
        Public Property Name As String
        Public Property ValueReference As Uri
        Public Property UnitText As String
        Public Property UnitCode As String
        Public Property Description As String

    End Class
End Namespace
