' Directed link from one node id to another, with a text label.
Namespace Miteren.Matrix
Public Interface IEdge

    Property FromId As String
    Property ToId As String

    Property Label As String
End Interface
End Namespace
