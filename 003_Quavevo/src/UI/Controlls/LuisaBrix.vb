Imports System.ComponentModel

Namespace UI.Controlls
    ''' <summary>A non-visual component that a form's designer places in its component container.</summary>
    Public Class LuisaBrix
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace
