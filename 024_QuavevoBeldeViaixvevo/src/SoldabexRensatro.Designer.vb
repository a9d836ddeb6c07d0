<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoldabexRensatro
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.YashBox1 = New YASH.YASHBox()
        Me.SuspendLayout()
        '
        'YashBox1
        '
        Me.YashBox1.Comment = "#"
        Me.YashBox1.CommentColor = System.Drawing.Color.Green
        Me.YashBox1.CountAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.YashBox1.CountBackColor = System.Drawing.Color.White
        Me.YashBox1.CountEnabled = True
        Me.YashBox1.CountForeColor = System.Drawing.Color.Gray
        Me.YashBox1.DefineColor = System.Drawing.Color.Blue
        Me.YashBox1.DefineString = "-%"
        Me.YashBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.YashBox1.HighlightEnabled = True
        Me.YashBox1.HighlightString = """"
        Me.YashBox1.IntegerColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YashBox1.KeyColor = System.Drawing.Color.Red
        Me.YashBox1.KeyColor2 = System.Drawing.Color.Blue
        Me.YashBox1.KeyWords = New String() {"velvevia", "anorexia", "nervosa", "hall", "thex", "zetragon", "fortan", "netowrk", "ansi", "vertex", "prog", "app"}
        Me.YashBox1.KeyWords2 = New String() {"call", "get", "set", "public", "calss", "function", "sub", "declare", "ansi", "staklo", "klikta", "syntax", "this", "me", "my", "patch", "pintch", "hint", "hunt", "bug", "rooming", "room", "pree", "alaxa", "sweet", "echo", "print", "promt", "mid", "cut", "parse", "small", "large", "trigger", "convert", "C" & _
                "-Type", "C-Target", "C-This", "C-AnorexiaType", "C-Fortan", "upload", "download", "hill"}
        Me.YashBox1.Location = New System.Drawing.Point(0, 0)
        Me.YashBox1.Name = "YashBox1"
        Me.YashBox1.Size = New System.Drawing.Size(685, 567)
        Me.YashBox1.StringColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.YashBox1.TabIndex = 0
        '
        'SoldabexRensatro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 567)
        Me.Controls.Add(Me.YashBox1)
        Me.Name = "SoldabexRensatro"
        Me.Text = "SoldabexRensatro"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents YashBox1 As YASH.YASHBox

End Class
