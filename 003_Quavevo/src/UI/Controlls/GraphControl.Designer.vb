Namespace UI.Controlls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GraphControl
    Inherits System.Windows.Forms.Control

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me._timer = New System.Windows.Forms.Timer(Me.components)
        Me.HScrollBar = New System.Windows.Forms.HScrollBar()
        Me.VScrollBar = New System.Windows.Forms.VScrollBar()
        Me.SuspendLayout()
        '
        '_timer
        '
        Me._timer.Interval = 30
        '
        'HScrollBar
        '
        Me.HScrollBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HScrollBar.Location = New System.Drawing.Point(0, 0)
        Me.HScrollBar.Name = "HScrollBar"
        Me.HScrollBar.Size = New System.Drawing.Size(80, 17)
        Me.HScrollBar.TabIndex = 0
        '
        'VScrollBar
        '
        Me.VScrollBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.VScrollBar.Location = New System.Drawing.Point(0, 0)
        Me.VScrollBar.Name = "VScrollBar"
        Me.VScrollBar.Size = New System.Drawing.Size(17, 80)
        Me.VScrollBar.TabIndex = 0
        '
        'GraphControl
        '
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents _timer As System.Windows.Forms.Timer
    Friend WithEvents HScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents VScrollBar As System.Windows.Forms.VScrollBar
End Class
End Namespace
