''' <summary>
''' Represents a text page entity: both constructors set its type to Text, and the container
''' overload also adds it to a designer container, which then disposes it. The string Data property
''' converts to and from the base class's byte list using UTF-8.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(ValrebexQuavevoFileComponent), "VelveviaTB.bmp")>
Public Class WhitePageText
    Inherits ValrebexQuavevoWhitePage

#Region "Code Generator component section - do not modify"
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' MyClass.New runs this class's parameterless constructor, so components is created before
        ' the instance is added to the container.
        MyClass.New()

        If container IsNot Nothing Then
            container.Add(Me)
        End If

        Type = ValrebexQuavevoEntityType.Text
        Type = ValrebexQuavevoEntityType.Text
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        '//Nichts anderes
        Type = ValrebexQuavevoEntityType.Text
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            Dim _do As Boolean = disposing AndAlso components IsNot Nothing
            If _do Then
                components.Dispose()
            End If
        Finally
            ' Because this runs in Finally, base disposal still happens if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub
#End Region

    ''' <summary>
    ''' Text is stored as UTF-8 without a byte order mark. "Ä" becomes 2 bytes, so the page length
    ''' counts bytes, not characters.
    ''' </summary>
    Public Shadows Property Data As String
        Get
            ' Each read decodes the whole stored byte list into a new string.
            Return System.Text.Encoding.UTF8.GetString(MyBase.Data.ToArray)
        End Get
        Set(ByVal value As String)
            ' Each write replaces the entire byte list; for example, "Äb" stores 3 bytes.
            MyBase.Data = System.Text.Encoding.UTF8.GetBytes(value).ToList
        End Set
    End Property
End Class
