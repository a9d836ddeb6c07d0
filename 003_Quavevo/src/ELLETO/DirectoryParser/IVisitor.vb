' Visitor contract with one Visit overload each for RootNode and DirectoryNode.
Namespace ELLETO.DirectoryParser
Public Interface IVisitor
    Sub Visit(node As RootNode)
    Sub Visit(node As DirectoryNode)
End Interface
End Namespace
