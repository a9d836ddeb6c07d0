' Base of the syntax tree: every node has a name and hands itself to a visitor.
Namespace ELLETO.DirectoryParser
Public MustInherit Class AstNode
    Public Property Name As String
    Public Sub New(name As String)
        Me.Name = name
    End Sub
    Public MustOverride Sub Accept(visitor As IVisitor)
End Class
End Namespace
