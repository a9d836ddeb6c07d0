' Builds, once, an undirected lookup from each Sefirah to the paths touching it and to the Sefirah
' at each path's other end, using TreeOfLifeLinks.
Namespace Miteren.Matrix.Kabbala
Public Class SefirahAdjacency
    Public Property Path As TreePath
    Public Property Other As Sefirah
    Public Sub New(path As TreePath, other As Sefirah)
        Me.Path = path
        Me.Other = other
    End Sub
End Class

Public Module TreeOfLifeAdjacency
    Public ReadOnly Adjacency As New Dictionary(Of Sefirah, List(Of SefirahAdjacency))

    Sub New()
        ' Every enum value gets a list, even one without links, so indexing never misses.
        For Each s As Sefirah In [Enum].GetValues(GetType(Sefirah))
            Adjacency(s) = New List(Of SefirahAdjacency)
        Next

        For Each link In TreeOfLifeLinks.Links
            Adjacency(link.FromSefirah).Add(New SefirahAdjacency(link.Path, link.ToSefirah))
            Adjacency(link.ToSefirah).Add(New SefirahAdjacency(link.Path, link.FromSefirah))
        Next
    End Sub
End Module
End Namespace
