' Flags a node as a glitch when its J/A entropy exceeds Threshold, or when it cannot reach the
' graph's root or hub. Each reachability check applies only when that id is set.
Namespace Miteren.Matrix
Public Class GlitchDetector
    Public Property Threshold As Double = 0.8
    Public Property EnforceLayerBoundary As Boolean = True

    Public Function IsGlitch(node As Node, g As MatrixGraph) As Boolean
        Dim h = EntropyMath.EntropyJABits(node.Energy)
        ' With the default of 0.8, weights of 0.75/0.25 (about 0.81 bits) already count as a
        ' glitch.
        If h > Threshold Then Return True
        If Not String.IsNullOrEmpty(g.RootId) AndAlso Not g.IsReachable(node.Id, g.RootId) Then Return True
        If Not String.IsNullOrEmpty(g.HubId) AndAlso Not g.IsReachable(node.Id, g.HubId) Then Return True
        Return False
    End Function
End Class
End Namespace
