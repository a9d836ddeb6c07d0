Namespace Global.Quavevo.Velvevia
    ''' <summary>A request to the Lorsaria service (LorsariaProtocolHandler.SendRequest).</summary>
    Public Class LorsariaRequstProtocol
    End Class

    ''' <summary>A message from the Lorsaria service: its response type and its parameters.</summary>
    Public Class LorsariaResponseProtocol
        Public Property ResponseType As String
        Public Property LorsariaParamans As New LorsariaParamans
    End Class

    ''' <summary>The kind of the parameters (e.g. lorsaria.mining.state) and their values by name.</summary>
    Public Class LorsariaParamans
        Public Property Type As String
        Public Property Collection As New Dictionary(Of String, String)
    End Class
End Namespace
