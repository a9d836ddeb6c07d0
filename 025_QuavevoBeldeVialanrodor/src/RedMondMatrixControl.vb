''' <summary>
''' UserControl zur Darstellung der Übertragung einer Ahnherin auf eine Nachfahrin per Matrix.
''' </summary>
Public Class RedMondMatrixControl

    Private Sub RedMondMatrixControl_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Der Regen läuft erst, wenn er gestartet wird.
        ValrebexQuavevoMatrix1.Start()
    End Sub
End Class
