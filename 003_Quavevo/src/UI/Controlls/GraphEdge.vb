' Edge between two GraphNode objects, drawn gray and 2 pixels wide by default.
Imports System.Drawing

Namespace UI.Controlls
Public Class GraphEdge
    Property FromNode As GraphNode
    Property ToNode As GraphNode

    Property LineColor As Color = Color.Gray
    Property LineWidth As Single = 2.0F
End Class


End Namespace
