<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class delphinariat_manager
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
        Me.components = New System.ComponentModel.Container()
        Dim DelphinariatLabel As System.Windows.Forms.Label
        Dim AdressLabel As System.Windows.Forms.Label
        Dim HomeLabel As System.Windows.Forms.Label
        Dim RoomLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(delphinariat_manager))
        Dim IDLabel As System.Windows.Forms.Label
        Me.Delphinarait_manager_elvizo = New vellatro.delphinarait_manager_elvizo()
        Me.Ixlano_delphinariatsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Ixlano_delphinariatsTableAdapter = New vellatro.delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatsTableAdapter()
        Me.TableAdapterManager = New vellatro.delphinarait_manager_elvizoTableAdapters.TableAdapterManager()
        Me.Ixlano_delphinariatMembersTableAdapter = New vellatro.delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatMembersTableAdapter()
        Me.Ixlano_delphinariatsBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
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
        Me.Ixlano_delphinariatsBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.IDTextBox = New System.Windows.Forms.TextBox()
        Me.DelphinariatTextBox = New System.Windows.Forms.TextBox()
        Me.AdressTextBox = New System.Windows.Forms.TextBox()
        Me.HomeTextBox = New System.Windows.Forms.TextBox()
        Me.RoomTextBox = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.HfsdelphinariatshfsdelphinariatMembersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NachnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemberIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        IDLabel = New System.Windows.Forms.Label()
        DelphinariatLabel = New System.Windows.Forms.Label()
        AdressLabel = New System.Windows.Forms.Label()
        HomeLabel = New System.Windows.Forms.Label()
        RoomLabel = New System.Windows.Forms.Label()
        CType(Me.Delphinarait_manager_elvizo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ixlano_delphinariatsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ixlano_delphinariatsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ixlano_delphinariatsBindingNavigator.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HfsdelphinariatshfsdelphinariatMembersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IDLabel
        '
        IDLabel.AutoSize = True
        IDLabel.Location = New System.Drawing.Point(241, 50)
        IDLabel.Name = "IDLabel"
        IDLabel.Size = New System.Drawing.Size(21, 13)
        IDLabel.TabIndex = 1
        IDLabel.Text = "ID:"
        '
        'DelphinariatLabel
        '
        DelphinariatLabel.AutoSize = True
        DelphinariatLabel.Location = New System.Drawing.Point(241, 76)
        DelphinariatLabel.Name = "DelphinariatLabel"
        DelphinariatLabel.Size = New System.Drawing.Size(66, 13)
        DelphinariatLabel.TabIndex = 3
        DelphinariatLabel.Text = "Delphinariat:"
        '
        'AdressLabel
        '
        AdressLabel.AutoSize = True
        AdressLabel.Location = New System.Drawing.Point(241, 102)
        AdressLabel.Name = "AdressLabel"
        AdressLabel.Size = New System.Drawing.Size(42, 13)
        AdressLabel.TabIndex = 5
        AdressLabel.Text = "Adress:"
        '
        'HomeLabel
        '
        HomeLabel.AutoSize = True
        HomeLabel.Location = New System.Drawing.Point(241, 128)
        HomeLabel.Name = "HomeLabel"
        HomeLabel.Size = New System.Drawing.Size(38, 13)
        HomeLabel.TabIndex = 7
        HomeLabel.Text = "Home:"
        '
        'RoomLabel
        '
        RoomLabel.AutoSize = True
        RoomLabel.Location = New System.Drawing.Point(241, 154)
        RoomLabel.Name = "RoomLabel"
        RoomLabel.Size = New System.Drawing.Size(38, 13)
        RoomLabel.TabIndex = 9
        RoomLabel.Text = "Room:"
        '
        'Delphinarait_manager_elvizo
        '
        Me.Delphinarait_manager_elvizo.DataSetName = "delphinarait_manager_elvizo"
        Me.Delphinarait_manager_elvizo.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Ixlano_delphinariatsBindingSource
        '
        Me.Ixlano_delphinariatsBindingSource.DataMember = "ixlano_delphinariats"
        Me.Ixlano_delphinariatsBindingSource.DataSource = Me.Delphinarait_manager_elvizo
        '
        'Ixlano_delphinariatsTableAdapter
        '
        Me.Ixlano_delphinariatsTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.ixlano_delphinariatMembersTableAdapter = Me.Ixlano_delphinariatMembersTableAdapter
        Me.TableAdapterManager.ixlano_delphinariatsTableAdapter = Me.Ixlano_delphinariatsTableAdapter
        Me.TableAdapterManager.UpdateOrder = vellatro.delphinarait_manager_elvizoTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Ixlano_delphinariatMembersTableAdapter
        '
        Me.Ixlano_delphinariatMembersTableAdapter.ClearBeforeFill = True
        '
        'Ixlano_delphinariatsBindingNavigator
        '
        Me.Ixlano_delphinariatsBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.Ixlano_delphinariatsBindingNavigator.BindingSource = Me.Ixlano_delphinariatsBindingSource
        Me.Ixlano_delphinariatsBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.Ixlano_delphinariatsBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.Ixlano_delphinariatsBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.Ixlano_delphinariatsBindingNavigatorSaveItem})
        Me.Ixlano_delphinariatsBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.Ixlano_delphinariatsBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Ixlano_delphinariatsBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Ixlano_delphinariatsBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Ixlano_delphinariatsBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Ixlano_delphinariatsBindingNavigator.Name = "Ixlano_delphinariatsBindingNavigator"
        Me.Ixlano_delphinariatsBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.Ixlano_delphinariatsBindingNavigator.Size = New System.Drawing.Size(435, 25)
        Me.Ixlano_delphinariatsBindingNavigator.TabIndex = 0
        Me.Ixlano_delphinariatsBindingNavigator.Text = "BindingNavigator1"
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
        'Ixlano_delphinariatsBindingNavigatorSaveItem
        '
        Me.Ixlano_delphinariatsBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Ixlano_delphinariatsBindingNavigatorSaveItem.Image = CType(resources.GetObject("Ixlano_delphinariatsBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.Ixlano_delphinariatsBindingNavigatorSaveItem.Name = "Ixlano_delphinariatsBindingNavigatorSaveItem"
        Me.Ixlano_delphinariatsBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.Ixlano_delphinariatsBindingNavigatorSaveItem.Text = "Daten speichern"
        '
        'IDTextBox
        '
        Me.IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ixlano_delphinariatsBindingSource, "ID", True))
        Me.IDTextBox.Location = New System.Drawing.Point(313, 47)
        Me.IDTextBox.Name = "IDTextBox"
        Me.IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.IDTextBox.TabIndex = 2
        '
        'DelphinariatTextBox
        '
        Me.DelphinariatTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ixlano_delphinariatsBindingSource, "Delphinariat", True))
        Me.DelphinariatTextBox.Location = New System.Drawing.Point(313, 73)
        Me.DelphinariatTextBox.Name = "DelphinariatTextBox"
        Me.DelphinariatTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DelphinariatTextBox.TabIndex = 4
        '
        'AdressTextBox
        '
        Me.AdressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ixlano_delphinariatsBindingSource, "Adress", True))
        Me.AdressTextBox.Location = New System.Drawing.Point(313, 99)
        Me.AdressTextBox.Name = "AdressTextBox"
        Me.AdressTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AdressTextBox.TabIndex = 6
        '
        'HomeTextBox
        '
        Me.HomeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ixlano_delphinariatsBindingSource, "Home", True))
        Me.HomeTextBox.Location = New System.Drawing.Point(313, 125)
        Me.HomeTextBox.Name = "HomeTextBox"
        Me.HomeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.HomeTextBox.TabIndex = 8
        '
        'RoomTextBox
        '
        Me.RoomTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ixlano_delphinariatsBindingSource, "Room", True))
        Me.RoomTextBox.Location = New System.Drawing.Point(313, 151)
        Me.RoomTextBox.Name = "RoomTextBox"
        Me.RoomTextBox.Size = New System.Drawing.Size(100, 20)
        Me.RoomTextBox.TabIndex = 10
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameDataGridViewTextBoxColumn, Me.NachnameDataGridViewTextBoxColumn, Me.MemberIDDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.HfsdelphinariatshfsdelphinariatMembersBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(12, 177)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(401, 127)
        Me.DataGridView1.TabIndex = 11
        '
        'HfsdelphinariatshfsdelphinariatMembersBindingSource
        '
        Me.HfsdelphinariatshfsdelphinariatMembersBindingSource.DataSource = Me.Ixlano_delphinariatsBindingSource
        Me.HfsdelphinariatshfsdelphinariatMembersBindingSource.DataMember = "ixlano_delphinariats_ixlano_delphinariatMembers"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Delphinariat Info:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 161)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Delphinariat Mitglieder:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Kopie_von_logo
        Me.PictureBox1.Location = New System.Drawing.Point(15, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(220, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        '
        'NachnameDataGridViewTextBoxColumn
        '
        Me.NachnameDataGridViewTextBoxColumn.DataPropertyName = "Nachname"
        Me.NachnameDataGridViewTextBoxColumn.HeaderText = "Nachname"
        Me.NachnameDataGridViewTextBoxColumn.Name = "NachnameDataGridViewTextBoxColumn"
        '
        'MemberIDDataGridViewTextBoxColumn
        '
        Me.MemberIDDataGridViewTextBoxColumn.DataPropertyName = "MemberID"
        Me.MemberIDDataGridViewTextBoxColumn.HeaderText = "MemberID"
        Me.MemberIDDataGridViewTextBoxColumn.Name = "MemberIDDataGridViewTextBoxColumn"
        '
        'delphinariat_manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(IDLabel)
        Me.Controls.Add(Me.IDTextBox)
        Me.Controls.Add(DelphinariatLabel)
        Me.Controls.Add(Me.DelphinariatTextBox)
        Me.Controls.Add(AdressLabel)
        Me.Controls.Add(Me.AdressTextBox)
        Me.Controls.Add(HomeLabel)
        Me.Controls.Add(Me.HomeTextBox)
        Me.Controls.Add(RoomLabel)
        Me.Controls.Add(Me.RoomTextBox)
        Me.Controls.Add(Me.Ixlano_delphinariatsBindingNavigator)
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "delphinariat_manager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "delphinariat_manager"
        CType(Me.Delphinarait_manager_elvizo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ixlano_delphinariatsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ixlano_delphinariatsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ixlano_delphinariatsBindingNavigator.ResumeLayout(False)
        Me.Ixlano_delphinariatsBindingNavigator.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HfsdelphinariatshfsdelphinariatMembersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Delphinarait_manager_elvizo As vellatro.delphinarait_manager_elvizo
    Friend WithEvents Ixlano_delphinariatsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Ixlano_delphinariatsTableAdapter As vellatro.delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatsTableAdapter
    Friend WithEvents TableAdapterManager As vellatro.delphinarait_manager_elvizoTableAdapters.TableAdapterManager
    Friend WithEvents Ixlano_delphinariatsBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents Ixlano_delphinariatsBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DelphinariatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AdressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HomeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RoomTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Ixlano_delphinariatMembersTableAdapter As vellatro.delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatMembersTableAdapter
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents HfsdelphinariatshfsdelphinariatMembersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NachnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MemberIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
