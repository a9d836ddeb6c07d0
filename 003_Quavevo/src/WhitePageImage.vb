<System.Drawing.ToolboxBitmap(GetType(ValrebexQuavevoFileComponent), "VelveviaTB.bmp")>
Public Class WhitePageImage
    Inherits ValrebexQuavevoWhitePage

#Region "Code Generator component section - do not modify"
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If container IsNot Nothing Then
            container.Add(Me)
        End If

        Type = ValrebexQuavevoEntityType.Image
        Type = ValrebexQuavevoEntityType.Image
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        '//Nichts anderes
        Type = ValrebexQuavevoEntityType.Image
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

    ''' <summary>
    ''' This is a typed view over the base byte list. Every get decodes the bytes into a new Image.
    ''' The setter stores the image in its own RawFormat, so the stored bytes keep the original
    ''' encoding; an image made in memory has no encoder for its RawFormat and is stored as PNG.
    ''' </summary>
    Public Shadows Property Data As System.Drawing.Image
        Get
            Return ByteArrayToImage(MyBase.Data.ToArray)
        End Get
        Set(ByVal value As System.Drawing.Image)
            MyBase.Data = ImageToByteArray(value, If(value.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.MemoryBmp), System.Drawing.Imaging.ImageFormat.Png, value.RawFormat)).ToList
        End Set
    End Property

    Protected Function ImageToByteArray(ByVal img As Drawing.Image, ByVal format As System.Drawing.Imaging.ImageFormat) As Byte()
        Using ms As New IO.MemoryStream
            img.Save(ms, format)
            Return ms.ToArray
        End Using
    End Function
    Protected Function ByteArrayToImage(ByVal data As Byte()) As Drawing.Image
        ' The image reads from its stream for as long as it lives, so the stream is not disposed.
        Return Drawing.Image.FromStream(New IO.MemoryStream(data))
    End Function

End Class
