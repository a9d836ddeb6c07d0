' A LINQ to SQL entity that maps one row of the dbo.gov_names table to an ID and four text
' properties. Each setter compares the new value with the stored field and does nothing when they
' are equal. Otherwise it raises PropertyChanging, writes the field, then raises PropertyChanged
' with the property's name. A DataContext that listens to these events can track which entities
' changed and write them back on submit.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.gov_names")> _
Public Class dreal_trigger
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notification,
    ''' so listeners learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer
    Private _Name As String
    Private _Nachname As String
    Private _InternalNummber As String
    Private _Bild As String

#Region "Deklarationen Properties"
    ''' <summary>
    ''' The database assigns this identity key (IsDbGenerated). AutoSync.OnInsert copies the
    ''' generated value back into _ID after an insert, so a new entity's ID is only meaningful after
    ''' it has been submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", _
     IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Only a different value triggers notification; assigning the current ID raises no
            ' events.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency comparison on update.
    ''' A concurrent change to it therefore causes no conflict and is overwritten.
    ''' </summary>
    <Column(Storage:="_Name", DbType:="Text NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side. Two Nothing values count as
            ' equal and raise nothing.
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <Column(Storage:="_Nachname", DbType:="Text NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)> _
    Public Property Nachname() As String
        Get
            Return Me._Nachname
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Nachname, value) = False) Then
                Me.SendPropertyChanging()
                Me._Nachname = value
                Me.SendPropertyChanged("Nachname")
            End If
        End Set
    End Property

    <Column(Storage:="_InternalNummber", DbType:="Text NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)> _
    Public Property InternalNummber() As String
        Get
            Return Me._InternalNummber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._InternalNummber, value) = False) Then
                Me.SendPropertyChanging()
                Me._InternalNummber = value
                Me.SendPropertyChanged("InternalNummber")
            End If
        End Set
    End Property

    <Column(Storage:="_Bild", DbType:="Text NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)> _
    Public Property Bild() As String
        Get
            Return Me._Bild
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Bild, value) = False) Then
                Me.SendPropertyChanging()
                Me._Bild = value
                Me.SendPropertyChanged("Bild")
            End If
        End Set
    End Property

#End Region

#Region "INotyfy..."

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is raised before the field is written, so a listener can still read the old values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this creates fresh arguments carrying the specific property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
