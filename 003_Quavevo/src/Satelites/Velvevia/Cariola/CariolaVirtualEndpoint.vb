Namespace Satelites.Velvevia.Cariola
    ''' <summary>
    ''' Stellt einen Cariola-Controll-Endpoint für ein Virtual Satelite dar!
    ''' </summary>
    Public Class CariolaVirtualEndpoint
        Inherits CariolaControllStationBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Command feedback reaches listeners only through the base class's
        ''' OnCommandFeedbackRecived.
        ''' </summary>
        Public Overrides Sub SendCommand(ByVal Command As Byte)
        End Sub

    End Class
End Namespace
