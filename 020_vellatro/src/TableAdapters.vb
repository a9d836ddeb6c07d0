Imports System.ComponentModel
Imports Npgsql

''' <summary>
''' Body shared by the TableAdapters of dakota, delphinarait_manager_elvizo and govermant_poeple: one
''' table on PostgreSQL, read and written with parameterised SQL built from its column names.
''' </summary>
<DesignerCategory("code"), ToolboxItem(True)> _
Public MustInherit Class NpgsqlTableAdapter
    Inherits Component

    Private ReadOnly _tableName As String
    Private ReadOnly _identity As String
    Private _adapter As NpgsqlDataAdapter
    Private _children As New List(Of KeyValuePair(Of DataRelation, DataRow()))

    Public Property ClearBeforeFill As Boolean = True

    ''' <param name="table">table in the database, e.g. "dbo.gov_names"; its last part names the DataTable</param>
    ''' <param name="identity">column the database numbers itself, or Nothing</param>
    ''' <param name="keys">primary key columns (none: rows are only read and inserted)</param>
    Protected Sub New(ByVal table As String, ByVal identity As String, ByVal keys As String(), ByVal ParamArray columns As String())
        _tableName = table.Split("."c).Last()
        _identity = identity
        Dim q As Func(Of String, String) = Function(n) """" & n.Replace(".", """.""") & """"
        Dim pname As Func(Of String, String) = Function(n) "@" & n.ToLowerInvariant()
        Dim original As Func(Of String, String) = Function(k) "@original_" & k.ToLowerInvariant()
        Dim written = columns.Where(Function(c) c <> identity).ToArray()
        Dim connection As New NpgsqlConnection(My.Settings.vellatroConnectionString)
        _adapter = New NpgsqlDataAdapter("SELECT " & String.Join(", ", columns.Select(q)) & " FROM " & q(table), connection)
        _adapter.TableMappings.Add("Table", _tableName)
        _adapter.InsertCommand = New NpgsqlCommand("INSERT INTO " & q(table) & " (" & String.Join(", ", written.Select(q)) &
            ") VALUES (" & String.Join(", ", written.Select(pname)) & ")" & If(identity Is Nothing, "", " RETURNING " & q(identity)), connection)
        _adapter.InsertCommand.UpdatedRowSource = If(identity Is Nothing, UpdateRowSource.None, UpdateRowSource.FirstReturnedRecord)
        AddParameters(_adapter.InsertCommand, written, DataRowVersion.Current, pname)
        If keys.Length > 0 Then
            Dim where = " WHERE " & String.Join(" AND ", keys.Select(Function(k) q(k) & " = " & original(k)))
            _adapter.UpdateCommand = New NpgsqlCommand("UPDATE " & q(table) & " SET " &
                String.Join(", ", written.Select(Function(c) q(c) & " = " & pname(c))) & where, connection)
            AddParameters(_adapter.UpdateCommand, written, DataRowVersion.Current, pname)
            AddParameters(_adapter.UpdateCommand, keys, DataRowVersion.Original, original)
            _adapter.DeleteCommand = New NpgsqlCommand("DELETE FROM " & q(table) & where, connection)
            AddParameters(_adapter.DeleteCommand, keys, DataRowVersion.Original, original)
        End If
        AddHandler _adapter.RowUpdating, AddressOf Adapter_RowUpdating
        AddHandler _adapter.RowUpdated, AddressOf Adapter_RowUpdated
    End Sub

    Private Shared Sub AddParameters(ByVal command As NpgsqlCommand, ByVal columns As String(), ByVal version As DataRowVersion, ByVal name As Func(Of String, String))
        For Each c In columns
            command.Parameters.Add(New NpgsqlParameter With {.ParameterName = name(c), .SourceColumn = c, .SourceVersion = version})
        Next
    End Sub

    ''' <summary>A new row's child rows still carry its temporary key; they are noted here...</summary>
    Private Sub Adapter_RowUpdating(ByVal sender As Object, ByVal e As NpgsqlRowUpdatingEventArgs)
        _children.Clear()
        If _identity Is Nothing OrElse e.StatementType <> StatementType.Insert Then Return
        For Each relation As DataRelation In e.Row.Table.ChildRelations
            _children.Add(New KeyValuePair(Of DataRelation, DataRow())(relation, e.Row.GetChildRows(relation)))
        Next
    End Sub

    ''' <summary>...and get the key the database gave it, so they are stored under their parent.</summary>
    Private Sub Adapter_RowUpdated(ByVal sender As Object, ByVal e As NpgsqlRowUpdatedEventArgs)
        If e.Status <> UpdateStatus.Continue Then Return
        For Each pair In _children
            For Each child In pair.Value
                child(pair.Key.ChildColumns(0)) = e.Row(pair.Key.ParentColumns(0))
            Next
        Next
    End Sub

    Public Overridable Function Fill(ByVal dataTable As DataTable) As Integer
        If ClearBeforeFill Then dataTable.Clear()
        Return _adapter.Fill(dataTable)
    End Function

    Public Overridable Function Update(ByVal dataTable As DataTable) As Integer
        Return _adapter.Update(dataTable)
    End Function

    Public Overridable Function Update(ByVal dataRows As DataRow()) As Integer
        Return If(dataRows.Length = 0, 0, _adapter.Update(dataRows))
    End Function

    Friend Function Rows(ByVal dataSet As DataSet, ByVal state As DataRowState) As DataRow()
        Return dataSet.Tables(_tableName).Select("", "", If(state = DataRowState.Deleted, DataViewRowState.Deleted,
            If(state = DataRowState.Added, DataViewRowState.Added, DataViewRowState.ModifiedCurrent)))
    End Function
End Class

''' <summary>Saves the changes of a whole DataSet through its TableAdapters: parents before children, deletes children first.</summary>
<DesignerCategory("code"), ToolboxItem(True)> _
Public MustInherit Class NpgsqlTableAdapterManager
    Inherits Component

    Public Enum UpdateOrderOption
        InsertUpdateDelete = 0
    End Enum

    Public Property UpdateOrder As UpdateOrderOption
    Public Property BackupDataSetBeforeUpdate As Boolean

    ''' <summary>The set adapters, parent tables first.</summary>
    Protected MustOverride Function Adapters() As NpgsqlTableAdapter()

    Public Overridable Function UpdateAll(ByVal dataSet As DataSet) As Integer
        If Not dataSet.HasChanges() Then Return 0
        Dim list = Adapters().Where(Function(a) a IsNot Nothing).ToList()
        Dim result = 0
        For Each state In {DataRowState.Added, DataRowState.Modified}
            For Each a In list
                result += a.Update(a.Rows(dataSet, state))
            Next
        Next
        list.Reverse()
        For Each a In list
            result += a.Update(a.Rows(dataSet, DataRowState.Deleted))
        Next
        Return result
    End Function
End Class

Namespace dakotaTableAdapters
    Public Class TalkIndexTableAdapter
    End Class

    Public Class DelphinariatsTableAdapter
        Inherits NpgsqlTableAdapter
        Public Sub New()
            MyBase.New("Delphinariats", Nothing, {"Delphinariat", "InternalID"}, "Delphinariat", "InternalID", "DelphinariatAddress")
        End Sub
    End Class

    Public Class MembersTableAdapter
        Inherits NpgsqlTableAdapter
        Public Sub New()
            MyBase.New("Members", Nothing, {"InternalID"}, "Name", "Nachname", "Delphinariat", "InternalID")
        End Sub
    End Class

    Public Class TableAdapterManager
        Inherits NpgsqlTableAdapterManager
        Public Property DelphinariatsTableAdapter As DelphinariatsTableAdapter
        Public Property MembersTableAdapter As MembersTableAdapter
        Public Property TalkIndexTableAdapter As TalkIndexTableAdapter
        Protected Overrides Function Adapters() As NpgsqlTableAdapter()
            Return {DelphinariatsTableAdapter, MembersTableAdapter}
        End Function
    End Class
End Namespace

Namespace delphinarait_manager_elvizoTableAdapters
    Public Class ixlano_delphinariatsTableAdapter
        Inherits NpgsqlTableAdapter
        Public Sub New()
            MyBase.New("ixlano_delphinariats", "ID", {"ID"}, "ID", "Delphinariat", "Adress", "Home", "Room")
        End Sub
    End Class

    Public Class ixlano_delphinariatMembersTableAdapter
        Inherits NpgsqlTableAdapter
        Public Sub New()
            MyBase.New("ixlano_delphinariatMembers", "ID", {"ID"}, "ID", "Name", "Nachname", "MemberID", "DelphinariatID")
        End Sub
    End Class

    Public Class TableAdapterManager
        Inherits NpgsqlTableAdapterManager
        Public Property ixlano_delphinariatsTableAdapter As ixlano_delphinariatsTableAdapter
        Public Property ixlano_delphinariatMembersTableAdapter As ixlano_delphinariatMembersTableAdapter
        Protected Overrides Function Adapters() As NpgsqlTableAdapter()
            Return {ixlano_delphinariatsTableAdapter, ixlano_delphinariatMembersTableAdapter}
        End Function
    End Class
End Namespace

Namespace govermant_poepleTableAdapters
    Public Class gov_namesTableAdapter
        Inherits NpgsqlTableAdapter
        Public Sub New()
            MyBase.New("dbo.gov_names", "ID", {"ID"}, "ID", "Name", "Nachname", "InternalNummber", "Bild")
        End Sub
    End Class

    Public Class gov_typesTableAdapter
        Inherits NpgsqlTableAdapter
        Public Sub New()
            MyBase.New("dbo.gov_types", "ID", {"ID"}, "ID", "NameID", "Eintrag", "Type", "Inhalt")
        End Sub
    End Class

    Public Class gov_strafenTableAdapter
        Inherits NpgsqlTableAdapter
        Public Sub New()
            MyBase.New("dbo.gov_strafen", "ID", {"ID"}, "ID", "NameID", "Entry", "Type", "straffe")
        End Sub
    End Class

    Public Class TableAdapterManager
        Inherits NpgsqlTableAdapterManager
        Public Property gov_namesTableAdapter As gov_namesTableAdapter
        Public Property gov_typesTableAdapter As gov_typesTableAdapter
        Public Property gov_strafenTableAdapter As gov_strafenTableAdapter
        Protected Overrides Function Adapters() As NpgsqlTableAdapter()
            Return {gov_namesTableAdapter, gov_typesTableAdapter, gov_strafenTableAdapter}
        End Function
    End Class
End Namespace
