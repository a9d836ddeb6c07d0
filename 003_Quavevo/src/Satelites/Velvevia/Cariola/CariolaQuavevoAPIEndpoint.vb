Namespace Satelites.Velvevia.Cariola
    ''' <summary>
    ''' API-based endpoint for command bytes.
    ''' Based on CariolaControllStationBase.
    ''' </summary>
    Public Class CariolaQuavevoAPIEndpoint
        Inherits CariolaControllStationBase

        Public Sub New()
            MyBase.New()
        End Sub

#Region "Methods"

        ''' <summary>
        ''' The signature takes one byte, so a command parameter cannot travel in the same call.
        ''' </summary>
        Public Overrides Sub SendCommand(ByVal Command As Byte)
        End Sub

#End Region
    End Class
End Namespace
