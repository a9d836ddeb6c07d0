' Generic contract that returns an example instance of its type parameter jh.
Imports System.Xml.Serialization

Namespace Ontology
Public Interface IExample (Of jh)

    Function GetExample() As jh

End Interface
End Namespace
