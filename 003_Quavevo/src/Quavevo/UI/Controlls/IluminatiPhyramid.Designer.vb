Imports System.ComponentModel

Namespace UI.Controlls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IluminatiPhyramid
    Inherits System.Windows.Forms.Control

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.animationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'animationTimer
        '
        '
        'IluminatiPhyramid
        '
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents animationTimer As System.Windows.Forms.Timer
End Class
End Namespace
