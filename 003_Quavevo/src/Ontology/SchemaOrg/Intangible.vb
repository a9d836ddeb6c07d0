' Abstract, member-less Thing subtype marked for data-contract serialization.
Imports System.Runtime.Serialization

Namespace Ontology.SchemaOrg

    <DataContract()>
    Public MustInherit Class Intangible
        Inherits Thing

    End Class

End Namespace
