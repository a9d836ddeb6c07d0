Imports System.Threading
Imports Quavevo.Networking
Imports Quavevo.Networking.Hnet.Pakets

<Collection("BeldatixNet node")>
Public Class HnetTests

    <Fact>
    Public Sub ChatPaketArrivesAsPayload()
        Dim node = BeldatixNetNodeCollection.StartNode()
        Try
            Dim other As New BeldatixNet.NetworkManager()
            Dim received As New List(Of String)
            AddHandler other.PayloadRecived, Sub(c, p, v) received.Add(p & "|" & v)
            other.Connect("127.0.0.1")
            other.DefaultConnection.Autentificate("alice", "secret")
            Assert.True(SpinWait.SpinUntil(Function() other.DefaultConnection.Autentificated, 5000))
            Dim hnet As New Hnet.NetworkManager()
            hnet.Init()
            hnet.SendPaket(New SingleChatMessagePaket With {.Absender = "a", .Empfänger = "b", .Inhalt = "hi"})
            Assert.True(SpinWait.SpinUntil(Function() received.Count = 2, 5000))
            Assert.Equal("Hnet|{""__type"":""Connection:#Quavevo.Networking.Hnet.Pakets"",""PaketTypeCode"":1,""InstanzName"":""Test Instanz 1""}", received(0))
            Assert.StartsWith("Hnet|{""__type"":""SingleChatMessagePaket:#Quavevo.Networking.Hnet.Pakets"",""PaketTypeCode"":80", received(1))
            Assert.Contains("""Inhalt"":""hi""", received(1))
        Finally
            node.Stop()
        End Try
    End Sub

End Class
