Imports System.Configuration
Imports System.Threading
Imports BeldatixNetNode
Imports Quavevo.Networking.BeldatixNet
Imports Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
Imports Quavevo.Networking.BeldatixNet.Protocolls.ValrebexQuavevoAdvanceServerices

' The node's port is one setting for the whole process, so these tests run one after the other.
<CollectionDefinition("BeldatixNet node", DisableParallelization:=True)>
Public Class BeldatixNetNodeCollection
    ''' <summary>Starts a stand-in node (account alice, site start.alka) on a free port of 127.0.0.1 and points the BeldatixNetPort and AlkaNetServer settings at it.</summary>
    Public Shared Function StartNode() As Node
        Dim site As New ValrebexObvoViaConnectionActonDataReturn With {.Action = "open", .Data = "<h1>Start</h1>"}
        Dim node As New Node(0, New Dictionary(Of String, String) From {{"alice", "secret"}},
                             New Dictionary(Of String, ValrebexObvoViaConnectionActonDataReturn) From {{"start.alka", site}})
        node.Start()
        Dim settings = PartSettings.Of(GetType(NetworkConnection))
        settings("BeldatixNetPort") = node.Port
        settings("AlkaNetServer") = "127.0.0.1"
        Return node
    End Function
End Class

<Collection("BeldatixNet node")>
Public Class BeldatixNetTests

    Private Class WatchedConnection
        Inherits NetworkConnection
        Public Function Ended(timeout As Integer) As Boolean
            Return threadh.Join(timeout)
        End Function
    End Class

    Private Class EchoApplication
        Inherits NetworkApplicationBase
        Public Received As String
        Public Overrides ReadOnly Property Protokoll As Object
            Get
                Return "echo"
            End Get
        End Property
        Protected Overrides Sub ProcessData(EvelinValue As String)
            Received = EvelinValue
            SendData("echo: " & EvelinValue)
        End Sub
    End Class

    <Fact>
    Public Sub LoginIsAcceptedOrRefused()
        Dim node = BeldatixNetNodeCollection.StartNode()
        Try
            Dim conn As New NetworkConnection With {.Server = "127.0.0.1"}
            Dim answers As Integer = 0
            AddHandler conn.AuenificationChanged, Sub() Interlocked.Increment(answers)
            conn.Hall()
            conn.Autentificate("alice", "secret")
            Assert.True(SpinWait.SpinUntil(Function() answers = 1, 5000))
            Assert.True(conn.Autentificated)
            conn.Autentificate("alice", "wrong")
            Assert.True(SpinWait.SpinUntil(Function() answers = 2, 5000))
            Assert.False(conn.Autentificated)
        Finally
            node.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub PayloadTravelsToSubscriberAndBack()
        Dim node = BeldatixNetNodeCollection.StartNode()
        Try
            Dim a As New NetworkManager(), b As New NetworkManager(), app As New EchoApplication()
            Dim atA As String = Nothing, atB As String = Nothing
            AddHandler a.PayloadRecived, Sub(c, p, v) atA = p & "|" & v
            AddHandler b.PayloadRecived, Sub(c, p, v) atB = p & "|" & v
            a.Connect("127.0.0.1")
            b.Connect("127.0.0.1")
            b.SubscripeNetworkFeed("echo", app)
            b.DefaultConnection.Autentificate("alice", "secret")
            Assert.True(SpinWait.SpinUntil(Function() b.DefaultConnection.Autentificated, 5000))
            a.DefaultConnection.SendPayload("echo", "hallo ä")
            Assert.True(SpinWait.SpinUntil(Function() atA IsNot Nothing, 5000))
            Assert.Equal("hallo ä", app.Received)
            Assert.Equal("echo|hallo ä", atB)
            Assert.Equal("echo|echo: hallo ä", atA)
        Finally
            node.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub AlertAndOptionsAreReceived()
        Dim node = BeldatixNetNodeCollection.StartNode()
        Try
            Dim m As New NetworkManager()
            Dim alert As ValrebexQuavevoSivertAlert = Nothing, options As BeldatixNetOptions = Nothing
            AddHandler m.SivertAlertRecived, Sub(a) alert = a
            m.Connect("127.0.0.1")
            AddHandler m.DefaultConnection.ServerOptionsRecived, Sub(o) options = o
            m.DefaultConnection.Autentificate("alice", "secret")
            Assert.True(SpinWait.SpinUntil(Function() m.DefaultConnection.Autentificated, 5000))
            node.SendAlert(New ValrebexQuavevoSivertAlert With {.AlertTitle = "Wartung", .AlertText = "Neustart", .Critical = True})
            node.SendOptions()
            Assert.True(SpinWait.SpinUntil(Function() alert IsNot Nothing AndAlso options IsNot Nothing, 5000))
            Assert.Equal("Wartung", alert.AlertTitle)
            Assert.Equal("Neustart", alert.AlertText)
            Assert.True(alert.Critical)
        Finally
            node.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub AlkaNetQueryReturnsTheNodesAnswer()
        Dim node = BeldatixNetNodeCollection.StartNode()
        Try
            Dim query As New AlkaNetquery()
            Dim known As ValrebexObvoViaConnectionActonDataReturn = query.QueryAlkaNet("10.1.2.3", "AlkaNet Browser 2.0", "start.alka")
            Assert.Equal("open", known.Action)
            Assert.Equal("<h1>Start</h1>", known.Data)
            Assert.Equal("unknown", query.QueryAlkaNet("10.1.2.3", "AlkaNet Browser 2.0", "nowhere.alka").Action)
        Finally
            node.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub LosingTheNodeEndsTheConnection()
        Dim node = BeldatixNetNodeCollection.StartNode()
        Dim conn As New WatchedConnection With {.Server = "127.0.0.1"}
        conn.Hall()
        Assert.False(conn.Ended(300))
        node.Stop()
        Assert.True(conn.Ended(5000))
    End Sub

    <Fact>
    Public Sub NoNodeEndsTheConnection()
        BeldatixNetNodeCollection.StartNode().Stop()
        Dim conn As New WatchedConnection With {.Server = "127.0.0.1"}
        conn.Hall()
        Assert.True(conn.Ended(5000))
    End Sub

    <Fact>
    Public Sub HelpersRoundTrip()
        Dim payload As New BeldatixNetPayload With {.Protocoll = "p", .Payload = "Grüße"}
        Dim back = SystemHelper.DeserializeObject(Of BeldatixNetPayload)(payload.SerializeObject().ToBase64().FromBase64())
        Assert.Equal("Grüße", back.Payload)
        Assert.Equal("p", back.Protocoll)
        Assert.NotEqual(SystemHelper.GetUniqe(), SystemHelper.GetUniqe())
    End Sub

End Class
