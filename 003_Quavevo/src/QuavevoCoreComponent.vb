''' <summary>
''' Designer-backed component with no behavior of its own beyond container registration and
''' disposal.
''' </summary>
Public Class QuavevoCoreComponent
    Inherits System.ComponentModel.Component

    'Component Designer erfordert dies.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Erforderlich für die Windows.Forms-Klassenkompositions-Designerunterstützung
        If (container IsNot Nothing) Then
            ' Adding it to the container lets the container's disposal dispose this component too.
            container.Add(Me)
        End If


    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Komponenten-Designer erforderlich.
        InitializeComponent()


    End Sub

    'Die Komponente überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so that base cleanup happens even if disposing the child components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Komponenten-Designer benötigt.
    'Kann mit dem Komponenten-Designer geändert werden.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub


End Class
