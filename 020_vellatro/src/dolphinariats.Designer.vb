<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dolphinariats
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
        Me.components = New System.ComponentModel.Container
        Dim DelphinariatLabel As System.Windows.Forms.Label
        Dim InternalIDLabel As System.Windows.Forms.Label
        Dim DelphinariatAddressLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dolphinariats))
        Me.Dakota = New vellatro.dakota
        Me.DelphinariatsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DelphinariatsTableAdapter = New vellatro.dakotaTableAdapters.DelphinariatsTableAdapter
        Me.TableAdapterManager = New vellatro.dakotaTableAdapters.TableAdapterManager
        Me.DelphinariatsBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.DelphinariatsBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.DelphinariatTextBox = New System.Windows.Forms.TextBox
        Me.InternalIDTextBox = New System.Windows.Forms.TextBox
        Me.DelphinariatAddressTextBox = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        DelphinariatLabel = New System.Windows.Forms.Label
        InternalIDLabel = New System.Windows.Forms.Label
        DelphinariatAddressLabel = New System.Windows.Forms.Label
        CType(Me.Dakota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelphinariatsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelphinariatsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DelphinariatsBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'Dakota
        '
        Me.Dakota.DataSetName = "dakota"
        Me.Dakota.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DelphinariatsBindingSource
        '
        Me.DelphinariatsBindingSource.DataMember = "Delphinariats"
        Me.DelphinariatsBindingSource.DataSource = Me.Dakota
        '
        'DelphinariatsTableAdapter
        '
        Me.DelphinariatsTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.DelphinariatsTableAdapter = Me.DelphinariatsTableAdapter
        Me.TableAdapterManager.MembersTableAdapter = Nothing
        Me.TableAdapterManager.TalkIndexTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = vellatro.dakotaTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'DelphinariatsBindingNavigator
        '
        Me.DelphinariatsBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.DelphinariatsBindingNavigator.BindingSource = Me.DelphinariatsBindingSource
        Me.DelphinariatsBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.DelphinariatsBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.DelphinariatsBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.DelphinariatsBindingNavigatorSaveItem})
        Me.DelphinariatsBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.DelphinariatsBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.DelphinariatsBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.DelphinariatsBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.DelphinariatsBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.DelphinariatsBindingNavigator.Name = "DelphinariatsBindingNavigator"
        Me.DelphinariatsBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.DelphinariatsBindingNavigator.Size = New System.Drawing.Size(309, 25)
        Me.DelphinariatsBindingNavigator.TabIndex = 0
        Me.DelphinariatsBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Erste verschieben"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Vorherige verschieben"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Aktuelle Position"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(44, 13)
        Me.BindingNavigatorCountItem.Text = "von {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Die Gesamtanzahl der Elemente."
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 6)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 20)
        Me.BindingNavigatorMoveNextItem.Text = "Nächste verschieben"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 20)
        Me.BindingNavigatorMoveLastItem.Text = "Letzte verschieben"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 6)
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Neu hinzufügen"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 20)
        Me.BindingNavigatorDeleteItem.Text = "Löschen"
        '
        'DelphinariatsBindingNavigatorSaveItem
        '
        Me.DelphinariatsBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DelphinariatsBindingNavigatorSaveItem.Image = CType(resources.GetObject("DelphinariatsBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.DelphinariatsBindingNavigatorSaveItem.Name = "DelphinariatsBindingNavigatorSaveItem"
        Me.DelphinariatsBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 23)
        Me.DelphinariatsBindingNavigatorSaveItem.Text = "Daten speichern"
        '
        'DelphinariatLabel
        '
        DelphinariatLabel.AutoSize = True
        DelphinariatLabel.Location = New System.Drawing.Point(47, 82)
        DelphinariatLabel.Name = "DelphinariatLabel"
        DelphinariatLabel.Size = New System.Drawing.Size(66, 13)
        DelphinariatLabel.TabIndex = 1
        DelphinariatLabel.Text = "Delphinariat:"
        '
        'DelphinariatTextBox
        '
        Me.DelphinariatTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DelphinariatsBindingSource, "Delphinariat", True))
        Me.DelphinariatTextBox.Location = New System.Drawing.Point(160, 79)
        Me.DelphinariatTextBox.Name = "DelphinariatTextBox"
        Me.DelphinariatTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DelphinariatTextBox.TabIndex = 2
        '
        'InternalIDLabel
        '
        InternalIDLabel.AutoSize = True
        InternalIDLabel.Location = New System.Drawing.Point(47, 108)
        InternalIDLabel.Name = "InternalIDLabel"
        InternalIDLabel.Size = New System.Drawing.Size(59, 13)
        InternalIDLabel.TabIndex = 3
        InternalIDLabel.Text = "Internal ID:"
        '
        'InternalIDTextBox
        '
        Me.InternalIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DelphinariatsBindingSource, "InternalID", True))
        Me.InternalIDTextBox.Location = New System.Drawing.Point(160, 105)
        Me.InternalIDTextBox.Name = "InternalIDTextBox"
        Me.InternalIDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.InternalIDTextBox.TabIndex = 4
        '
        'DelphinariatAddressLabel
        '
        DelphinariatAddressLabel.AutoSize = True
        DelphinariatAddressLabel.Location = New System.Drawing.Point(47, 134)
        DelphinariatAddressLabel.Name = "DelphinariatAddressLabel"
        DelphinariatAddressLabel.Size = New System.Drawing.Size(107, 13)
        DelphinariatAddressLabel.TabIndex = 5
        DelphinariatAddressLabel.Text = "Delphinariat Address:"
        '
        'DelphinariatAddressTextBox
        '
        Me.DelphinariatAddressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DelphinariatsBindingSource, "DelphinariatAddress", True))
        Me.DelphinariatAddressTextBox.Location = New System.Drawing.Point(160, 131)
        Me.DelphinariatAddressTextBox.Name = "DelphinariatAddressTextBox"
        Me.DelphinariatAddressTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DelphinariatAddressTextBox.TabIndex = 6
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(158, 183)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(102, 13)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Mitglieder Verwalten"
        '
        'dolphinariats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(309, 266)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(DelphinariatLabel)
        Me.Controls.Add(Me.DelphinariatTextBox)
        Me.Controls.Add(InternalIDLabel)
        Me.Controls.Add(Me.InternalIDTextBox)
        Me.Controls.Add(DelphinariatAddressLabel)
        Me.Controls.Add(Me.DelphinariatAddressTextBox)
        Me.Controls.Add(Me.DelphinariatsBindingNavigator)
        Me.MaximizeBox = False
        Me.Name = "dolphinariats"
        Me.Text = "dolphinariats"
        CType(Me.Dakota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelphinariatsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelphinariatsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DelphinariatsBindingNavigator.ResumeLayout(False)
        Me.DelphinariatsBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dakota As dakota
    Friend WithEvents DelphinariatsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DelphinariatsTableAdapter As vellatro.dakotaTableAdapters.DelphinariatsTableAdapter
    Friend WithEvents TableAdapterManager As vellatro.dakotaTableAdapters.TableAdapterManager
    Friend WithEvents DelphinariatsBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DelphinariatsBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents DelphinariatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InternalIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DelphinariatAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
