' Edge is a plain IEdge record holding a from-id, a to-id and a label, all stored by the
' constructor without checks.
Imports Quavevo.Miteren.Matrix


Namespace Miteren.Matrix


Public Class Edge
    Implements IEdge

    Public Property FromId As String Implements IEdge.FromId
    Public Property ToId As String Implements IEdge.ToId
    Public Property Label As String Implements IEdge.Label


    Public Sub New(fromId As String, toId As String, label As String)
        Me.FromId = fromId
        Me.ToId = toId
        Me.Label = label
    End Sub
End Class
End Namespace
