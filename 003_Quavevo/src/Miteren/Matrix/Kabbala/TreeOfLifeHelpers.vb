' Checks whether two Sefirot share a path by scanning the first one's adjacency list.
Namespace Miteren.Matrix.Kabbala
Public Module TreeOfLifeHelpers
    Public Function IsConnected(a As Sefirah, b As Sefirah) As Boolean
        For Each n In Adjacency(a)
            If n.Other = b Then Return True
        Next
        Return False
    End Function

End Module
End Namespace
