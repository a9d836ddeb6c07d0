<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dreal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.NachnameTextBox = New System.Windows.Forms.TextBox()
        Me.InternalNummberTextBox = New System.Windows.Forms.TextBox()
        Me.BildTextBox = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.NameTextBox.Name = "NameTextBox"
        Me.NachnameTextBox.Name = "NachnameTextBox"
        Me.InternalNummberTextBox.Name = "InternalNummberTextBox"
        Me.BildTextBox.Name = "BildTextBox"
        Dim y As Integer = 12
        For Each pair In {New With {.Text = "Name:", .Box = Me.NameTextBox}, New With {.Text = "Nachname:", .Box = Me.NachnameTextBox},
                          New With {.Text = "Internal Nummber:", .Box = Me.InternalNummberTextBox}, New With {.Text = "Bild (Datei):", .Box = Me.BildTextBox}}
            Me.Controls.Add(New System.Windows.Forms.Label With {.Text = pair.Text, .Location = New System.Drawing.Point(12, y + 3), .AutoSize = True})
            pair.Box.Location = New System.Drawing.Point(120, y)
            pair.Box.Size = New System.Drawing.Size(200, 20)
            Me.Controls.Add(pair.Box)
            y += 26
        Next
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(164, y + 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(245, y + 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'dreal
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(334, y + 40)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dreal"
        Me.Text = "dreal"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NachnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InternalNummberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BildTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
