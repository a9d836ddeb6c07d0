Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.hs_Entry")>  _
Partial Public Class hs_Entry
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Titel As String
    
    Private _hContent As String
    
    Private _Autor As String
    
    Private _xDate As Date
    
    Private _Kategorie As Integer
    
    Private _msrepl_tran_version As System.Guid
    
    Private _rowguid As System.Guid
    
    Private _hs_Index As EntityRef(Of hs_Index)
    
    Public Sub New()
        MyBase.New
        Me._hs_Index = CType(Nothing,EntityRef(Of hs_Index))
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Titel", DbType:="Text NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Titel() As String
        Get
            Return Me._Titel
        End Get
        Set
            If (String.Equals(Me._Titel, value) = false) Then
                Me.SendPropertyChanging
                Me._Titel = value
                Me.SendPropertyChanged("Titel")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_hContent", DbType:="Text NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property hContent() As String
        Get
            Return Me._hContent
        End Get
        Set
            If (String.Equals(Me._hContent, value) = false) Then
                Me.SendPropertyChanging
                Me._hContent = value
                Me.SendPropertyChanged("hContent")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_xDate", DbType:="Date NOT NULL")>  _
    Public Property xDate() As Date
        Get
            Return Me._xDate
        End Get
        Set
            If ((Me._xDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._xDate = value
                Me.SendPropertyChanged("xDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kategorie", DbType:="Int NOT NULL")>  _
    Public Property Kategorie() As Integer
        Get
            Return Me._Kategorie
        End Get
        Set
            If ((Me._Kategorie = value)  _
                        = false) Then
                If Me._hs_Index.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._Kategorie = value
                Me.SendPropertyChanged("Kategorie")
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="hs_Index_hs_Entry", Storage:="_hs_Index", ThisKey:="Kategorie", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property hs_Index() As hs_Index
        Get
            Return Me._hs_Index.Entity
        End Get
        Set
            Dim previousValue As hs_Index = Me._hs_Index.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._hs_Index.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._hs_Index.Entity = Nothing
                    previousValue.hs_Entry.Remove(Me)
                End If
                Me._hs_Index.Entity = value
                If (Not (value) Is Nothing) Then
                    value.hs_Entry.Add(Me)
                    Me._Kategorie = value.ID
                Else
                    Me._Kategorie = 0
                End If
                Me.SendPropertyChanged("hs_Index")
            End If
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
End Class
