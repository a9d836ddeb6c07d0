Namespace Satelites.Velvevia.Cariola
    ''' <summary>
    ''' Netzwerkbasierter Endpoint für Command-Bytes.
    ''' Basierend auf CariolaControllStationBase.
    ''' </summary>
    Public Class CariolaNetworkEndpoint
        Inherits CariolaControllStationBase

        ''' <summary>
        ''' Takes no arguments. The instance is then passed to CariolaController, which rejects
        ''' Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Overrides Sub SendCommand(ByVal Command As Byte)
        End Sub
    End Class
End Namespace
