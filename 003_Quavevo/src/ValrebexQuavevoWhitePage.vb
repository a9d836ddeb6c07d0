''' <summary>
''' Holds one named page of the file: a key, an entity type and a raw byte list. The file component
''' keeps pages in its container, finds them by key, writes Key, Type and Data on save, and rebuilds
''' pages from them on parse and undo.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(ValrebexQuavevoFileComponent), "VelveviaTB.bmp")>
Public Class ValrebexQuavevoWhitePage
    Inherits QuavevoCoreComponent

#Region "Code Generator component section - do not modify"
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' Runs the parameterless constructor first, so components exists before the page joins the
        ' given container.
        MyClass.New()

        If container IsNot Nothing Then
            container.Add(Me)
        End If
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        '//Nichts anderes
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            Dim _do As Boolean = disposing AndAlso components IsNot Nothing
            If _do Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub
#End Region

    Private _Key As String
    ''' <summary>
    ''' The file component takes the first page whose key matches, so a parsed file with duplicate
    ''' keys yields pages that lookups never reach.
    ''' </summary>
    Public Property Key As String
        Get
            Return _Key
        End Get
        Set(ByVal value As String)
            _Key = value
        End Set
    End Property

    Private _Type As ValrebexQuavevoEntityType
    Public Property Type As ValrebexQuavevoEntityType
        Get
            Return _Type
        End Get
        Set(ByVal value As ValrebexQuavevoEntityType)
            _Type = value
        End Set
    End Property

    ''' <summary>
    ''' ToString treats Nothing as length 0, but the file component copies this list on every edit
    ''' snapshot and save, so it must be set.
    ''' </summary>
    Private _Data As List(Of Byte)
    ''' <summary>
    ''' These are the raw page bytes. Text and image subclasses shadow this with typed properties,
    ''' but code holding a ValrebexQuavevoWhitePage reference, such as the file component, always
    ''' sees this byte list.
    ''' </summary>
    Public Overridable Property Data As List(Of Byte)
        Get
            Return _Data
        End Get
        Set(ByVal value As List(Of Byte))
            _Data = value
        End Set
    End Property

    ''' <summary>
    ''' Example: key "a", type Text and 3 bytes give "Key: a, Type: Text, Length: 3 Bytes".
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim s As Integer = 0
        If Data IsNot Nothing Then
            s = Data.Count
        End If

        Return "Key: " & Key & ", Type: " & Type.ToString & ", Length: " & s.ToString & " Bytes"
    End Function
End Class
