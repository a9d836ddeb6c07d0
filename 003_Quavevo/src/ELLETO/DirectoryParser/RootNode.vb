' Top of the syntax tree, always named "Root", holding the top-level definitions in source order.
Namespace ELLETO.DirectoryParser
Public Class RootNode
    Inherits AstNode
    Public Property Definitions As New List(Of DirectoryNode)
    Public Sub New()
        MyBase.New("Root")
    End Sub
    Public Overrides Sub Accept(visitor As IVisitor)
        visitor.Visit(Me)
    End Sub
End Class
End Namespace
