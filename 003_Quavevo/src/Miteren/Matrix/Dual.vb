' Operations on DualPole values: Involute maps Jennion to Aleksion and every other pole to
' Jennion, Interfere yields the shared pole or Nothing, and Couple combines the two poles bitwise.
Namespace Miteren.Matrix
Public Class Dual
    Public Function Involute(p As DualPole) As DualPole
        Return If(p = DualPole.Jennion, DualPole.Aleksion, DualPole.Jennion)
    End Function

    Public Function Interfere(a As DualPole, b As DualPole) As DualPole?
        If a = b Then Return a
        Return Nothing
    End Function

    Public Function Couple(a As DualPole, b As DualPole) As DualPole
        Return a Xor b
    End Function
End Class
End Namespace
