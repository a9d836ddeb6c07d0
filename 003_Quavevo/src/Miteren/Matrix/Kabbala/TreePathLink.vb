' An immutable value pairing a tree path with the Sefirah it starts from and the Sefirah it leads
' to. Its readonly fields are set only by the constructor.
Option Strict On
Option Explicit On

Namespace Miteren.Matrix.Kabbala

    Public Structure TreePathLink
        Public ReadOnly Path As TreePath
        Public ReadOnly FromSefirah As Sefirah
        Public ReadOnly ToSefirah As Sefirah

        Public Sub New(path As TreePath, fromSefirah As Sefirah, toSefirah As Sefirah)
            Me.Path = path
            Me.FromSefirah = fromSefirah
            Me.ToSefirah = toSefirah
        End Sub
    End Structure

End Namespace
