' Holds the J and A weights of a node and can rescale them so that they sum to 1.
Namespace Miteren.Matrix
Public Class Energy
    Implements IEnergy

    Public Property P_J As Double Implements IEnergy.P_J
    Public Property P_A As Double Implements IEnergy.P_A

    Public ReadOnly Property Sum As Double Implements IEnergy.Sum
        Get
            Return P_J + P_A
        End Get
    End Property

    Public Sub Normalize() Implements IEnergy.Normalize
        ' A zero or negative sum cannot be divided through, so both weights reset to 0.5.
        ' Otherwise 3 and 1 become 0.75 and 0.25.
        If Sum <= 0.0 Then
            P_J = 0.5
            P_A = 0.5
            Return
        End If
        Dim total As Double = Sum
        P_J = P_J / total
        P_A = P_A / total
    End Sub
End Class
End Namespace
