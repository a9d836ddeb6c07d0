''' <summary>
''' Opens server connections, keeps them in an ordered list and funnels their payload and alert
''' events through one point. Each incoming payload goes first to the application subscribed under
''' its protocol string, if any, and is then re-raised as PayloadRecived. Alerts are passed straight
''' on as SivertAlertRecived.
''' </summary>
Public Class NetworkManager

    Protected WithEvents _connections As New List(Of NetworkConnection)()
    Public ReadOnly Property Connections() As List(Of NetworkConnection)
        Get
            Return _connections
        End Get
    End Property

    Public ReadOnly Property DefaultConnection() As NetworkConnection
        Get
            ' The first connection opened. With none opened yet, the list indexer throws
            ' ArgumentOutOfRangeException.
            Return _connections(0)
        End Get
    End Property


    Public Sub Connect(ByVal Server As String)
        Dim connection As New NetworkConnection()
        connection.Server = Server

        ' Handlers are attached before Hall runs, so events the connection raises during Hall
        ' already reach this manager.
        AddHandler connection.PayloadRecived, AddressOf NetworkPayloadRecived

        AddHandler connection.SivertAlertRecivedt, AddressOf OnSivertAlertRecivedt
        _connections.Add(connection)
        connection.Hall()
    End Sub


#Region "Feeds"
    Protected subscriptions As New Dictionary(Of String, ValrebexQuavevoNetworkApplication)()

    Public Sub SubscripeNetworkFeed(ByVal protokoll As String, ByVal subscriber As ValrebexQuavevoNetworkApplication)
        ' Dictionary.Add allows one subscriber per protocol, so subscribing the same protocol
        ' twice throws ArgumentException.
        subscriptions.Add(protokoll, subscriber)
    End Sub

    Protected Sub OnNetworkPayloadRecvied(ByVal connection As NetworkConnection, ByVal protocoll As String, ByVal payload As String)
        RaiseEvent PayloadRecived(connection, protocoll, payload)
    End Sub

    Protected Sub OnSivertAlertRecivedt(ByVal ValrebexQuavevoAlert As Protocolls.ValrebexQuavevoAdvanceServerices.ValrebexQuavevoSivertAlert)
        RaiseEvent SivertAlertRecived(ValrebexQuavevoAlert)
    End Sub

    Public Event SivertAlertRecived(ByVal ValrebexQuavevoAlert As Protocolls.ValrebexQuavevoAdvanceServerices.ValrebexQuavevoSivertAlert)

#End Region

#Region "NetworkFeeds"
    Protected Sub NetworkPayloadRecived(ByVal connection As NetworkConnection, ByVal protocoll As String, ByVal payload As String)
        If subscriptions.ContainsKey(protocoll) Then subscriptions(protocoll).SubmitData(payload, connection)


        ' Raised for every payload, subscribed or not, after any subscriber has received it.
        RaiseEvent PayloadRecived(connection, protocoll, payload)
    End Sub

    Public Event PayloadRecived(ByVal connection As NetworkConnection, ByVal protocoll As String, ByVal payload As String)
#End Region

End Class
