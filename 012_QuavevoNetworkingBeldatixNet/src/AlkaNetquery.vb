#Region "Querys for AlkaNet Browser"

Imports HallNetProtocols
Imports Quavevo.Networking.BeldatixNet.Protocolls.ValrebexQuavevoAdvanceServerices

''' <summary>
''' Sends a source IP, browser string and target site to the configured server, then blocks until a
''' reply tagged with the same protocol string arrives and returns it deserialized. A handler on the
''' new connection stores the reply and sets a wait event.
''' </summary>
Public Class AlkaNetquery

    Protected NetworkManager As New NetworkManager()
    Protected Server As String = My.MySettings.Default.AlkaNetServer
    Protected Protokoll As String = "valrebexobvovia/connection"

    Public Function QueryAlkaNet(ByVal IP As String, ByVal Browser As String, ByVal DesinationTarget As String)
        ' Each call opens and lists a new connection; existing ones are not reused.
        NetworkManager.Connect(Server)
        ' Assumes Connect adds its new connection at the end of the Connections list.
        Dim Connection As NetworkConnection = NetworkManager.Connections(NetworkManager.Connections.Count - 1)
        Dim Answer As ValrebexObvoViaConnectionActonDataReturn = Nothing
        Dim Answered As New Threading.ManualResetEvent(False)
        AddHandler Connection.PayloadRecived, Sub(c, p, v)
                                                  ' Payloads on other protocol strings are ignored, so
                                                  ' only the reply sets the event.
                                                  If p <> Protokoll Then Return
                                                  Answer = DeserializeObject(Of ValrebexObvoViaConnectionActonDataReturn)(v)
                                                  Answered.Set()
                                              End Sub
        Dim Notification As New ValrebexObvoViaConnectionNotifiycation
        Notification.SourceIP = IP
        Notification.BrowserString = Browser
        Notification.TargetSite = DesinationTarget
        Connection.SendPayload(Protokoll, Notification.SerializeObject())
        ' Waits without a timeout until the handler has stored the reply.
        Answered.WaitOne()
        Return Answer
    End Function

End Class
#End Region
