Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.hs_Index")>  _
Partial Public Class hs_Index
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Name As String
    
    Private _Descreption As String
    
    Private _Autor As String
    
    Private _Date As Date
    
    Private _msrepl_tran_version As System.Guid
    
    Private _rowguid As System.Guid
    
    Private _hs_Entry As EntitySet(Of hs_Entry)
    
    Public Sub New()
        MyBase.New
        Me._hs_Entry = New EntitySet(Of hs_Entry)(AddressOf Me.attach_hs_Entry, AddressOf Me.detach_hs_Entry)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="Text NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descreption", DbType:="Text NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Descreption() As String
        Get
            Return Me._Descreption
        End Get
        Set
            If (String.Equals(Me._Descreption, value) = false) Then
                Me.SendPropertyChanging
                Me._Descreption = value
                Me.SendPropertyChanged("Descreption")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Autor", DbType:="Text NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Autor() As String
        Get
            Return Me._Autor
        End Get
        Set
            If (String.Equals(Me._Autor, value) = false) Then
                Me.SendPropertyChanging
                Me._Autor = value
                Me.SendPropertyChanged("Autor")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Date", Storage:="_Date", DbType:="DateTime NOT NULL")>  _
    Public Property [Date]() As Date
        Get
            Return Me._Date
        End Get
        Set
            If ((Me._Date = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Date = value
                Me.SendPropertyChanged("Date")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")>  _
    Public Property msrepl_tran_version() As System.Guid
        Get
            Return Me._msrepl_tran_version
        End Get
        Set
            If ((Me._msrepl_tran_version = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._msrepl_tran_version = value
                Me.SendPropertyChanged("msrepl_tran_version")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_rowguid", DbType:="UniqueIdentifier NOT NULL")>  _
    Public Property rowguid() As System.Guid
        Get
            Return Me._rowguid
        End Get
        Set
            If ((Me._rowguid = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._rowguid = value
                Me.SendPropertyChanged("rowguid")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="hs_Index_hs_Entry", Storage:="_hs_Entry", ThisKey:="ID", OtherKey:="Kategorie")>  _
    Public Property hs_Entry() As EntitySet(Of hs_Entry)
        Get
            Return Me._hs_Entry
        End Get
        Set
            Me._hs_Entry.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_hs_Entry(ByVal entity As hs_Entry)
        Me.SendPropertyChanging
        entity.hs_Index = Me
    End Sub
    
    Private Sub detach_hs_Entry(ByVal entity As hs_Entry)
        Me.SendPropertyChanging
        entity.hs_Index = Nothing
    End Sub
End Class
