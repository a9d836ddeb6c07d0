' Contract for types that render themselves as a JSON-LD string.
Namespace Ontology.SchemaOrg
Public Interface IToJSONLD

    Function ToJSONLD() As String

End Interface
End Namespace
