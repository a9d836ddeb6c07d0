' Computes the Shannon entropy in bits of the J/A pair. Clamping at 1e-12 keeps Log finite, and
' equal weights give exactly 1 bit.
Namespace Miteren.Matrix
Public Module EntropyMath
    Public Function EntropyJABits(e As IEnergy) As Double
        Dim H As Double = 0.0
        Dim pj As Double = Math.Max(1.0E-12, e.P_J)
        Dim pa As Double = Math.Max(1.0E-12, e.P_A)
        H -= pj * Math.Log(pj, 2.0)
        H -= pa * Math.Log(pa, 2.0)
        Return H
    End Function
End Module
End Namespace
