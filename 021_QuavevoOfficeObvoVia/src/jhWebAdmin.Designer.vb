<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class jhWebAdmin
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
        Me.components = New System.ComponentModel.Container()
        Me.OperatingSystem01 = New Quavevo.Office.ObvoVia.ROOT.CIMV2.OperatingSystem0()
        Me.OperatingSystem02 = New Quavevo.Office.ObvoVia.ROOT.CIMV2.OperatingSystem0()
        Me.LuisaMatrixLoRender1 = New Quavevo.Office.ObvoVia.LuisaMatrixLoRender()
        Me.LuisaBrix1 = New Quavevo.UI.Controlls.LuisaBrix(Me.components)
        Me.AlvizaNorvotecData1 = New Quavevo.Privanor.DiakoniePrivanor.WohnheimNorvotec.AlvizaNorvotecData()
        CType(Me.AlvizaNorvotecData1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OperatingSystem01
        '
        Me.OperatingSystem01.Path = New System.Management.ManagementPath("\\pc01.example\root\CIMV2:Win32_OperatingSystem=@")
        '
        'OperatingSystem02
        '
        Me.OperatingSystem02.Path = New System.Management.ManagementPath("\\pc01.example\root\CIMV2:Win32_OperatingSystem=@")
        '
        'LuisaMatrixLoRender1
        '
        Me.LuisaMatrixLoRender1.Location = New System.Drawing.Point(604, 171)
        Me.LuisaMatrixLoRender1.Name = "LuisaMatrixLoRender1"
        Me.LuisaMatrixLoRender1.Size = New System.Drawing.Size(413, 227)
        Me.LuisaMatrixLoRender1.TabIndex = 0
        Me.LuisaMatrixLoRender1.Text = "LuisaMatrixLoRender1"
        '
        'AlvizaNorvotecData1
        '
        Me.AlvizaNorvotecData1.DataSetName = "AlvizaNorvotecData"
        Me.AlvizaNorvotecData1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'jhWebAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LuisaMatrixLoRender1)
        Me.Name = "jhWebAdmin"
        Me.Size = New System.Drawing.Size(1512, 632)
        CType(Me.AlvizaNorvotecData1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OperatingSystem01 As Global.Quavevo.Office.ObvoVia.ROOT.CIMV2.OperatingSystem0
    Friend WithEvents OperatingSystem02 As Global.Quavevo.Office.ObvoVia.ROOT.CIMV2.OperatingSystem0
    Friend WithEvents LuisaMatrixLoRender1 As Global.Quavevo.Office.ObvoVia.LuisaMatrixLoRender
    Friend WithEvents LuisaBrix1 As Global.Quavevo.UI.Controlls.LuisaBrix
    Friend WithEvents AlvizaNorvotecData1 As Global.Quavevo.Privanor.DiakoniePrivanor.WohnheimNorvotec.AlvizaNorvotecData

End Class
