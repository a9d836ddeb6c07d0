<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ticker
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_LastPrice = New System.Windows.Forms.Label()
        Me.txt_DailyChange = New System.Windows.Forms.Label()
        Me.txt_TodaysOpen = New System.Windows.Forms.Label()
        Me.txt_24hVolume = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_titel = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Letzter Preiß"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Täglich Gehandelt"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(384, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Öffnungs Kurs Heute"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(532, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Handels Volumen (24 Stunden)"
        '
        'txt_LastPrice
        '
        Me.txt_LastPrice.AutoSize = True
        Me.txt_LastPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_LastPrice.Location = New System.Drawing.Point(3, 42)
        Me.txt_LastPrice.Name = "txt_LastPrice"
        Me.txt_LastPrice.Size = New System.Drawing.Size(55, 16)
        Me.txt_LastPrice.TabIndex = 4
        Me.txt_LastPrice.Text = "Label5"
        '
        'txt_DailyChange
        '
        Me.txt_DailyChange.AutoSize = True
        Me.txt_DailyChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_DailyChange.Location = New System.Drawing.Point(195, 42)
        Me.txt_DailyChange.Name = "txt_DailyChange"
        Me.txt_DailyChange.Size = New System.Drawing.Size(55, 16)
        Me.txt_DailyChange.TabIndex = 5
        Me.txt_DailyChange.Text = "Label6"
        '
        'txt_TodaysOpen
        '
        Me.txt_TodaysOpen.AutoSize = True
        Me.txt_TodaysOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TodaysOpen.Location = New System.Drawing.Point(413, 42)
        Me.txt_TodaysOpen.Name = "txt_TodaysOpen"
        Me.txt_TodaysOpen.Size = New System.Drawing.Size(55, 16)
        Me.txt_TodaysOpen.TabIndex = 6
        Me.txt_TodaysOpen.Text = "Label7"
        '
        'txt_24hVolume
        '
        Me.txt_24hVolume.AutoSize = True
        Me.txt_24hVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_24hVolume.Location = New System.Drawing.Point(578, 42)
        Me.txt_24hVolume.Name = "txt_24hVolume"
        Me.txt_24hVolume.Size = New System.Drawing.Size(55, 16)
        Me.txt_24hVolume.TabIndex = 7
        Me.txt_24hVolume.Text = "Label8"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.gradient
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.txt_titel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(759, 28)
        Me.Panel1.TabIndex = 8
        '
        'txt_titel
        '
        Me.txt_titel.BackColor = System.Drawing.Color.Transparent
        Me.txt_titel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_titel.ForeColor = System.Drawing.Color.White
        Me.txt_titel.Location = New System.Drawing.Point(0, 0)
        Me.txt_titel.Name = "txt_titel"
        Me.txt_titel.Size = New System.Drawing.Size(759, 28)
        Me.txt_titel.TabIndex = 0
        Me.txt_titel.Text = "TickerTitel"
        Me.txt_titel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ticker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_24hVolume)
        Me.Controls.Add(Me.txt_TodaysOpen)
        Me.Controls.Add(Me.txt_DailyChange)
        Me.Controls.Add(Me.txt_LastPrice)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Ticker"
        Me.Size = New System.Drawing.Size(759, 89)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_LastPrice As System.Windows.Forms.Label
    Friend WithEvents txt_DailyChange As System.Windows.Forms.Label
    Friend WithEvents txt_TodaysOpen As System.Windows.Forms.Label
    Friend WithEvents txt_24hVolume As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt_titel As System.Windows.Forms.Label

End Class
