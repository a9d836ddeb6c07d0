''' <summary>
''' Typed DataSet of strafakten: the people (dbo.gov_names, as dreal_trigger maps them), their entries
''' (gov_types) and their penalties (gov_strafen), each joined to its person by NameID.
''' </summary>
<System.ComponentModel.DesignerCategory("code"), System.ComponentModel.ToolboxItem(True)> _
Partial Public Class govermant_poeple
    Inherits DataSet

    Private ReadOnly tablegov_names As New gov_namesDataTable()
    Private ReadOnly tablegov_types As New gov_typesDataTable()
    Private ReadOnly tablegov_strafen As New gov_strafenDataTable()

    Public Sub New()
        Me.DataSetName = "govermant_poeple"
        Me.Namespace = "http://tempuri.org/govermant_poeple.xsd"
        Me.Tables.AddRange({tablegov_names, tablegov_types, tablegov_strafen})
        Me.Relations.Add("gov_names_gov_types", tablegov_names.Columns("ID"), tablegov_types.Columns("NameID"), False)
        Me.Relations.Add("gov_names_gov_strafen", tablegov_names.Columns("ID"), tablegov_strafen.Columns("NameID"), False)
    End Sub

    Public ReadOnly Property gov_names As gov_namesDataTable
        Get
            Return tablegov_names
        End Get
    End Property

    Public ReadOnly Property gov_types As gov_typesDataTable
        Get
            Return tablegov_types
        End Get
    End Property

    Public ReadOnly Property gov_strafen As gov_strafenDataTable
        Get
            Return tablegov_strafen
        End Get
    End Property

    ''' <summary>Adds the key column the database numbers (ID) and the given text columns.</summary>
    Private Shared Sub InitTable(ByVal table As DataTable, ByVal ParamArray columns As String())
        Dim id = table.Columns.Add("ID", GetType(Integer))
        id.AutoIncrement = True
        id.AutoIncrementSeed = -1
        id.AutoIncrementStep = -1
        id.AllowDBNull = False
        table.PrimaryKey = {id}
        For Each c In columns
            table.Columns.Add(c, GetType(String))
        Next
    End Sub

    Public Class gov_namesDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("gov_names")
            InitTable(Me, "Name", "Nachname", "InternalNummber", "Bild")
            For Each c In {"Name", "Nachname", "InternalNummber", "Bild"}
                Me.Columns(c).AllowDBNull = False
            Next
        End Sub
    End Class

    Public Class gov_typesDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("gov_types")
            InitTable(Me, "Eintrag", "Type", "Inhalt")
            Me.Columns.Add("NameID", GetType(Integer)).AllowDBNull = False
        End Sub
    End Class

    Public Class gov_strafenDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("gov_strafen")
            InitTable(Me, "Entry", "Type", "straffe")
            Me.Columns.Add("NameID", GetType(Integer)).AllowDBNull = False
        End Sub
    End Class
End Class
