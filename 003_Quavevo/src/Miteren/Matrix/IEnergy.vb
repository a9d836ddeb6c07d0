' Two pole values, P_J and P_A, with a read-only Sum and a Normalize step.
Namespace Miteren.Matrix
Public Interface IEnergy

    Property P_J As Double

    Property P_A As Double

    ReadOnly Property Sum As Double

    Sub Normalize()

End Interface

End Namespace
