<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fdKlinika_SimultanusFrame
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fdKlinika_SimultanusFrame))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.AxFdPlaner1 = New AxFDPLANERLib.AxFdPlaner
        Me.AxFdAccess1 = New AxFDACCESSLib.AxFdAccess
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.AxFdPlaner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxFdAccess1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(744, 455)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.AxFdPlaner1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(736, 429)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Planer"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.AxFdAccess1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(736, 429)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Access"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'AxFdPlaner1
        '
        Me.AxFdPlaner1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFdPlaner1.Enabled = True
        Me.AxFdPlaner1.Location = New System.Drawing.Point(3, 3)
        Me.AxFdPlaner1.Name = "AxFdPlaner1"
        Me.AxFdPlaner1.OcxState = CType(resources.GetObject("AxFdPlaner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFdPlaner1.Size = New System.Drawing.Size(730, 423)
        Me.AxFdPlaner1.TabIndex = 0
        '
        'AxFdAccess1
        '
        Me.AxFdAccess1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFdAccess1.Enabled = True
        Me.AxFdAccess1.Location = New System.Drawing.Point(3, 3)
        Me.AxFdAccess1.Name = "AxFdAccess1"
        Me.AxFdAccess1.OcxState = CType(resources.GetObject("AxFdAccess1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFdAccess1.Size = New System.Drawing.Size(730, 423)
        Me.AxFdAccess1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(736, 429)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Viever"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'fdKlinika_SimultanusFrame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 455)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "fdKlinika_SimultanusFrame"
        Me.Text = "fdKlinika_SimultanusFrame"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.AxFdPlaner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxFdAccess1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents AxFdPlaner1 As AxFDPLANERLib.AxFdPlaner
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents AxFdAccess1 As AxFDACCESSLib.AxFdAccess
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
End Class
