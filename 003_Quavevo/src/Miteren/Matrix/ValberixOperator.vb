Imports System.Runtime.CompilerServices

Namespace Miteren.Matrix
Public Class ValberixOperator
    ''' <summary>
    ''' Glättungsfaktor (0.0 bis 1.0). Je größer, desto stärker normalisiert.
    ''' </summary>
    Public Property Lambda As Double = 0.5
    ''' <summary>
    ''' Zielpol: Jennion oder Albenie.
    ''' </summary>
    Public Property Target As DualPole = DualPole.Jennion

    ''' <summary>
    ''' Führt einen einzelnen Normalisierungs-Schritt für einen einzelnen Node durch.
    ''' </summary>
    ''' <param name="n">Zu normalisierender Node</param>
    Public Sub NormalizeEnergy(n As Node)
        ' Normalising first makes the blend start from consistent values; normalising again after
        ' it also covers a Lambda outside 0 to 1.
        n.Energy.Normalize()
        Dim oldJ = n.Energy.P_J
        Dim oldA = n.Energy.P_A

        ' Target A is the complement. Example: Lambda 0.5, Jennion, P_J 0.2 and P_A 0.8 give 0.6
        ' and 0.4. Lambda 0 keeps the values; 1 jumps to the target.
        Dim targetJ = If(Target = DualPole.Jennion, 1.0R, 0.0R)
        Dim targetA = 1.0R - targetJ

        n.Energy.P_J = (1 - Lambda) * oldJ + Lambda * targetJ
        n.Energy.P_A = (1 - Lambda) * oldA + Lambda * targetA

        n.Energy.Normalize()
    End Sub

    ''' <summary>
    ''' Durchläuft alle Nodes im Graphen, prüft auf Glitches und normalisiert sie.
    ''' </summary>
    ''' <param name="g">Der MatrixGraph</param>
    ''' <param name="det">Eine Instanz des GlitchDetector</param>
    ''' <returns>Anzahl der normalisierten Nodes</returns>
    Public Function Sweep(g As MatrixGraph, det As GlitchDetector) As Integer
        Dim count = 0
        ' Each flagged node gets one step. Nodes change in place during the pass, so later
        ' IsGlitch calls see earlier changes.
        For Each kv In g.Nodes
            Dim n = kv.Value
            If det.IsGlitch(n, g) Then
                NormalizeEnergy(n)
                count += 1
            End If
        Next
        Return count
    End Function

End Class
End Namespace
