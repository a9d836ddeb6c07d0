' A parsed directory entry: a name, an optional path, named references and nested child entries,
' which a visitor reaches through Accept.
Namespace ELLETO.DirectoryParser
Public Class DirectoryNode
    Inherits AstNode

    Public Property Path As String
    Public Property Children As New List(Of DirectoryNode)
    Public Property References As New List(Of String)

    Public Sub New(name As String, Optional path As String = Nothing)
        MyBase.New(name)
        Me.Path = path
    End Sub

    Public Overrides Sub Accept(visitor As IVisitor)
        ' Calls the DirectoryNode overload of Visit, so the visitor decides whether and how to
        ' descend into Children.
        visitor.Visit(Me)
    End Sub
End Class
End Namespace
