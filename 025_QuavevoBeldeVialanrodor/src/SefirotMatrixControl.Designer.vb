<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SefirotMatrixControl
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ElementHost2 = New System.Windows.Forms.Integration.ElementHost()
        Me.SefirotMatrix1 = New Quavevo.BeldeVia.lanrodor.SefirotMatrix()
        Me.SuspendLayout()
        '
        'ElementHost2
        '
        Me.ElementHost2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElementHost2.Location = New System.Drawing.Point(0, 0)
        Me.ElementHost2.Name = "ElementHost2"
        Me.ElementHost2.Size = New System.Drawing.Size(742, 557)
        Me.ElementHost2.TabIndex = 1
        Me.ElementHost2.Text = "ElementHost2"
        Me.ElementHost2.Child = Me.SefirotMatrix1
        '
        'SefirotMatrixControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ElementHost2)
        Me.Name = "SefirotMatrixControl"
        Me.Size = New System.Drawing.Size(742, 557)
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents ElementHost2 As System.Windows.Forms.Integration.ElementHost
    Protected SefirotMatrix1 As SefirotMatrix
End Class
