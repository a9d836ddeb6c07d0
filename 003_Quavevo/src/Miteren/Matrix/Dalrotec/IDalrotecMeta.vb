' Key and value string pair, the type that IBasicGridNode.Attributes holds.
Namespace Miteren.Matrix.Dalrotec
Public Interface IDalrotecMeta
    Property Key As String
    Property Value As String
End Interface
End Namespace
