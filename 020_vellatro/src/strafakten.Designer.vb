<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class strafakten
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(strafakten))
        Dim NameLabel As System.Windows.Forms.Label
        Dim NachnameLabel As System.Windows.Forms.Label
        Dim InternalNummberLabel As System.Windows.Forms.Label
        Me.Govermant_poeple = New vellatro.govermant_poeple()
        Me.Gov_namesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Gov_namesTableAdapter = New vellatro.govermant_poepleTableAdapters.gov_namesTableAdapter()
        Me.TableAdapterManager = New vellatro.govermant_poepleTableAdapters.TableAdapterManager()
        Me.Gov_namesBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.Gov_namesBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.NameLabel1 = New System.Windows.Forms.Label()
        Me.NachnameLabel1 = New System.Windows.Forms.Label()
        Me.InternalNummberLabel1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GovnamesgovtypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Gov_typesTableAdapter = New vellatro.govermant_poepleTableAdapters.gov_typesTableAdapter()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.GovnamesgovstrafenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Gov_strafenTableAdapter = New vellatro.govermant_poepleTableAdapters.gov_strafenTableAdapter()
        Me.EntryDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StraffeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EintragDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InhaltDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        NameLabel = New System.Windows.Forms.Label()
        NachnameLabel = New System.Windows.Forms.Label()
        InternalNummberLabel = New System.Windows.Forms.Label()
        CType(Me.Govermant_poeple, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gov_namesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gov_namesBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gov_namesBindingNavigator.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GovnamesgovtypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GovnamesgovstrafenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NameLabel
        '
        NameLabel.AutoSize = True
        NameLabel.Location = New System.Drawing.Point(148, 60)
        NameLabel.Name = "NameLabel"
        NameLabel.Size = New System.Drawing.Size(38, 13)
        NameLabel.TabIndex = 1
        NameLabel.Text = "Name:"
        '
        'NachnameLabel
        '
        NachnameLabel.AutoSize = True
        NachnameLabel.Location = New System.Drawing.Point(148, 83)
        NachnameLabel.Name = "NachnameLabel"
        NachnameLabel.Size = New System.Drawing.Size(62, 13)
        NachnameLabel.TabIndex = 3
        NachnameLabel.Text = "Nachname:"
        '
        'InternalNummberLabel
        '
        InternalNummberLabel.AutoSize = True
        InternalNummberLabel.Location = New System.Drawing.Point(148, 106)
        InternalNummberLabel.Name = "InternalNummberLabel"
        InternalNummberLabel.Size = New System.Drawing.Size(93, 13)
        InternalNummberLabel.TabIndex = 5
        InternalNummberLabel.Text = "Internal Nummber:"
        '
        'Govermant_poeple
        '
        Me.Govermant_poeple.DataSetName = "govermant_poeple"
        Me.Govermant_poeple.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Gov_namesBindingSource
        '
        Me.Gov_namesBindingSource.DataMember = "gov_names"
        Me.Gov_namesBindingSource.DataSource = Me.Govermant_poeple
        '
        'Gov_namesTableAdapter
        '
        Me.Gov_namesTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.gov_namesTableAdapter = Me.Gov_namesTableAdapter
        Me.TableAdapterManager.gov_strafenTableAdapter = Me.Gov_strafenTableAdapter
        Me.TableAdapterManager.gov_typesTableAdapter = Me.Gov_typesTableAdapter
        Me.TableAdapterManager.UpdateOrder = vellatro.govermant_poepleTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Gov_namesBindingNavigator
        '
        Me.Gov_namesBindingNavigator.AddNewItem = Nothing
        Me.Gov_namesBindingNavigator.BindingSource = Me.Gov_namesBindingSource
        Me.Gov_namesBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.Gov_namesBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.Gov_namesBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.Gov_namesBindingNavigatorSaveItem})
        Me.Gov_namesBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.Gov_namesBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Gov_namesBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Gov_namesBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Gov_namesBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Gov_namesBindingNavigator.Name = "Gov_namesBindingNavigator"
        Me.Gov_namesBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.Gov_namesBindingNavigator.Size = New System.Drawing.Size(821, 25)
        Me.Gov_namesBindingNavigator.TabIndex = 0
        Me.Gov_namesBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(44, 22)
        Me.BindingNavigatorCountItem.Text = "von {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Die Gesamtanzahl der Elemente."
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Löschen"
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
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Nächste verschieben"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Letzte verschieben"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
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
        'Gov_namesBindingNavigatorSaveItem
        '
        Me.Gov_namesBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Gov_namesBindingNavigatorSaveItem.Image = CType(resources.GetObject("Gov_namesBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.Gov_namesBindingNavigatorSaveItem.Name = "Gov_namesBindingNavigatorSaveItem"
        Me.Gov_namesBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.Gov_namesBindingNavigatorSaveItem.Text = "Daten speichern"
        '
        'NameLabel1
        '
        Me.NameLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Gov_namesBindingSource, "Name", True))
        Me.NameLabel1.Location = New System.Drawing.Point(247, 60)
        Me.NameLabel1.Name = "NameLabel1"
        Me.NameLabel1.Size = New System.Drawing.Size(100, 23)
        Me.NameLabel1.TabIndex = 2
        Me.NameLabel1.Text = "Label1"
        '
        'NachnameLabel1
        '
        Me.NachnameLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Gov_namesBindingSource, "Nachname", True))
        Me.NachnameLabel1.Location = New System.Drawing.Point(247, 83)
        Me.NachnameLabel1.Name = "NachnameLabel1"
        Me.NachnameLabel1.Size = New System.Drawing.Size(100, 23)
        Me.NachnameLabel1.TabIndex = 4
        Me.NachnameLabel1.Text = "Label1"
        '
        'InternalNummberLabel1
        '
        Me.InternalNummberLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Gov_namesBindingSource, "InternalNummber", True))
        Me.InternalNummberLabel1.Location = New System.Drawing.Point(247, 106)
        Me.InternalNummberLabel1.Name = "InternalNummberLabel1"
        Me.InternalNummberLabel1.Size = New System.Drawing.Size(100, 23)
        Me.InternalNummberLabel1.TabIndex = 6
        Me.InternalNummberLabel1.Text = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.DataBindings.Add(New System.Windows.Forms.Binding("ImageLocation", Me.Gov_namesBindingSource, "Bild", True))
        Me.PictureBox1.Location = New System.Drawing.Point(12, 37)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 104)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.WaitOnLoad = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 147)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(809, 314)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(801, 288)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Informationen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(801, 288)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Staf Akte"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EintragDataGridViewTextBoxColumn, Me.TypeDataGridViewTextBoxColumn, Me.InhaltDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.GovnamesgovtypesBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(795, 282)
        Me.DataGridView1.TabIndex = 0
        '
        'GovnamesgovtypesBindingSource
        '
        Me.GovnamesgovtypesBindingSource.DataSource = Me.Gov_namesBindingSource
        Me.GovnamesgovtypesBindingSource.DataMember = "gov_names_gov_types"
        '
        'Gov_typesTableAdapter
        '
        Me.Gov_typesTableAdapter.ClearBeforeFill = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EntryDataGridViewTextBoxColumn, Me.TypeDataGridViewTextBoxColumn1, Me.StraffeDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.GovnamesgovstrafenBindingSource
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(795, 282)
        Me.DataGridView2.TabIndex = 0
        '
        'GovnamesgovstrafenBindingSource
        '
        Me.GovnamesgovstrafenBindingSource.DataSource = Me.Gov_namesBindingSource
        Me.GovnamesgovstrafenBindingSource.DataMember = "gov_names_gov_strafen"
        '
        'Gov_strafenTableAdapter
        '
        Me.Gov_strafenTableAdapter.ClearBeforeFill = True
        '
        'EntryDataGridViewTextBoxColumn
        '
        Me.EntryDataGridViewTextBoxColumn.DataPropertyName = "Entry"
        Me.EntryDataGridViewTextBoxColumn.HeaderText = "Entry"
        Me.EntryDataGridViewTextBoxColumn.Name = "EntryDataGridViewTextBoxColumn"
        '
        'TypeDataGridViewTextBoxColumn1
        '
        Me.TypeDataGridViewTextBoxColumn1.DataPropertyName = "Type"
        Me.TypeDataGridViewTextBoxColumn1.HeaderText = "Type"
        Me.TypeDataGridViewTextBoxColumn1.Name = "TypeDataGridViewTextBoxColumn1"
        '
        'StraffeDataGridViewTextBoxColumn
        '
        Me.StraffeDataGridViewTextBoxColumn.DataPropertyName = "straffe"
        Me.StraffeDataGridViewTextBoxColumn.HeaderText = "straffe"
        Me.StraffeDataGridViewTextBoxColumn.Name = "StraffeDataGridViewTextBoxColumn"
        '
        'EintragDataGridViewTextBoxColumn
        '
        Me.EintragDataGridViewTextBoxColumn.DataPropertyName = "Eintrag"
        Me.EintragDataGridViewTextBoxColumn.HeaderText = "Eintrag"
        Me.EintragDataGridViewTextBoxColumn.Name = "EintragDataGridViewTextBoxColumn"
        '
        'TypeDataGridViewTextBoxColumn
        '
        Me.TypeDataGridViewTextBoxColumn.DataPropertyName = "Type"
        Me.TypeDataGridViewTextBoxColumn.HeaderText = "Type"
        Me.TypeDataGridViewTextBoxColumn.Name = "TypeDataGridViewTextBoxColumn"
        '
        'InhaltDataGridViewTextBoxColumn
        '
        Me.InhaltDataGridViewTextBoxColumn.DataPropertyName = "Inhalt"
        Me.InhaltDataGridViewTextBoxColumn.HeaderText = "Inhalt"
        Me.InhaltDataGridViewTextBoxColumn.Name = "InhaltDataGridViewTextBoxColumn"
        '
        'strafakten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 461)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(NameLabel)
        Me.Controls.Add(Me.NameLabel1)
        Me.Controls.Add(NachnameLabel)
        Me.Controls.Add(Me.NachnameLabel1)
        Me.Controls.Add(InternalNummberLabel)
        Me.Controls.Add(Me.InternalNummberLabel1)
        Me.Controls.Add(Me.Gov_namesBindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "strafakten"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "strafakten"
        CType(Me.Govermant_poeple, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gov_namesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gov_namesBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gov_namesBindingNavigator.ResumeLayout(False)
        Me.Gov_namesBindingNavigator.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GovnamesgovtypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GovnamesgovstrafenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Govermant_poeple As vellatro.govermant_poeple
    Friend WithEvents Gov_namesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Gov_namesTableAdapter As vellatro.govermant_poepleTableAdapters.gov_namesTableAdapter
    Friend WithEvents TableAdapterManager As vellatro.govermant_poepleTableAdapters.TableAdapterManager
    Friend WithEvents Gov_namesBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents Gov_namesBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents NameLabel1 As System.Windows.Forms.Label
    Friend WithEvents NachnameLabel1 As System.Windows.Forms.Label
    Friend WithEvents InternalNummberLabel1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GovnamesgovtypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Gov_typesTableAdapter As vellatro.govermant_poepleTableAdapters.gov_typesTableAdapter
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents GovnamesgovstrafenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Gov_strafenTableAdapter As vellatro.govermant_poepleTableAdapters.gov_strafenTableAdapter
    Friend WithEvents EintragDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InhaltDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StraffeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
