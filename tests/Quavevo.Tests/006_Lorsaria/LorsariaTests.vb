Imports System.Configuration
Imports System.Reflection
Imports GraphApi
Imports LorsariaServices
Imports Quavevo.Lorsaria
Imports Quavevo.Melmetec.Lorsaria.Bitcoin.Mining
Imports Quavevo.Valrebex.UI
Imports Quavevo.Velvevia

' Each test starts the Lorsaria services stand-in on a free port and points 006's address settings at it.
Public Class LorsariaTests
    Private Shared Function Start() As LorsariaServer
        Dim server As New LorsariaServer(0, {"pool:tok:w1=300,w2=100", "pool:other:w=600",
                                             "addr:1Small:+5000,-2000", "addr:1Large:+5000000000,+1000"})
        server.Start()
        Dim settings = PartSettings.Of(GetType(LorsariaSetup))
        settings("PoolBaseAddress") = server.BaseAddress
        settings("BlockchainBaseAddress") = server.BaseAddress
        settings("CexBaseAddress") = server.BaseAddress
        Return server
    End Function

    Private Shared Function Controller(config As String) As QuavevoController
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "Quavevo.config"), config)
        Return New QuavevoController(dir)
    End Function

    ''' <summary>LorsariaMiningUI as an MDI child of the host's main window holding the given configuration.</summary>
    Private Shared Function MiningUI(config As String) As LorsariaMiningUI
        Dim main As New Quavevo.Host.MainForm With {.Controller = Controller(config)}
        UiHelper.AnswerBoxes(AddressOf main.Show)
        Dim f As New LorsariaMiningUI With {.MdiParent = main}
        f.Show()
        Return f
    End Function

    Private Shared Sub Tick(f As LorsariaMiningUI)
        f.GetType().GetMethod("UpdateModule_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub GetMinerStateReadsThePoolAccount()
        Dim server = Start()
        server.FoundBlock()
        Dim state = New LorsariaMiningController("tok").GetMinerState()
        Assert.Equal(400D, CDec(Val(state.hashrate)))
        Assert.Equal(10D, CDec(Val(state.estimated_reward)))
        Assert.Equal(10D, CDec(Val(state.unconfirmed_reward)))
        Assert.Equal(0D, CDec(Val(state.confirmed_reward)))
        Assert.ThrowsAny(Of Exception)(Sub() Call New LorsariaMiningController("wrong").GetMinerState())
    End Sub

    <Fact>
    Public Sub ConnectShowsFiguresAfterOneTick()
        Dim server = Start()
        server.FoundBlock() : server.Confirm() : server.FoundBlock()
        Dim f = MiningUI("lorsaria.SetupMode=manual")
        Field(Of TabControl)(f, "TabControl1").SelectedTab = Field(Of TabPage)(f, "TabPage3")
        Field(Of TextBox)(f, "TextBox1").Text = "tok"
        Field(Of NumericUpDown)(f, "NumericUpDown1").Value = 10000
        Field(Of Button)(f, "Button1").PerformClick()
        Assert.True(Field(Of Timer)(f, "NexUpdateCoundown").Enabled)
        Tick(f)
        Assert.Equal("400 Mhash/s", Field(Of Label)(f, "hashRate").Text)
        Assert.Equal("10 BTC", Field(Of Label)(f, "value2").Text)
        Assert.Equal("10BTC", Field(Of Label)(f, "value3").Text)
        Assert.Equal("20 BTC", Field(Of Label)(f, "value4").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub StaticSetupPostsARewardChangeOnce()
        Dim server = Start()
        Dim graph As New GraphServer(0)
        graph.AddAccount("alice", "fbtoken")
        graph.Start()
        PartSettings.Of(GetType(QuavevoController))("GraphBaseAddress") = graph.BaseAddress
        Dim f = MiningUI("lorsaria.SetupMode=static" & vbLf & "lorsaria.AccesToken=tok" & vbLf & "lorsaria.UpdateIntervall=10000" & vbLf & "lorsaria.AutoUpdateFacebook=autoUpdate")
        Assert.False(Field(Of Panel)(f, "Panel1").Enabled)
        Assert.Equal(10000, Field(Of Timer)(f, "UpdateModule").Interval)
        QuavevoToolset.LocalController.RuntimeSettings.Value("FacebookAccesToken") = "fbtoken"
        Tick(f)
        server.FoundBlock()
        Tick(f)
        Tick(f)
        Dim feed = New Net.WebClient().DownloadString(graph.BaseAddress & "/me/feed?access_token=fbtoken")
        Assert.Equal(1, feed.Split(New String() {"""message"""}, StringSplitOptions.None).Length - 1)
        Assert.Contains("""message"":""Ich habe eben 10 neue BitCoins bekommen. !""", feed)
        f.Close()
    End Sub

    <Fact>
    Public Sub AddressBalancesAreReadOncePerCall()
        Start()
        QuavevoToolset.LocalController = Controller("lorsaria.PublicAccounts=1Small, 1Large")
        Dim chain As New LorsariaBlockChainController
        chain.GetData()
        chain.GetData()
        Assert.Equal({"1Small", "1Large"}, chain.PublicAccountData.Select(Function(a) a.address))
        Assert.Equal({3000UL, 5000001000UL}, chain.PublicAccountData.Select(Function(a) a.final_balance))
        Assert.Equal(2000UL, chain.PublicAccountData(0).total_sent)
    End Sub

    <Fact>
    Public Sub CloudControllerPostsToTheHashrateCall()
        Dim server = Start()
        Call New Lorsaria_CloudController().GetData()
        Assert.Equal({"This is a test that posts this string to a Web server."}, server.HashrateCalls)
        server.Stop()
    End Sub

    <Fact>
    Public Sub ProtocolHandlerFillsTheLorsariaScreen()
        Dim ui As New Global.Quavevo.Melmetec.Lorsaria.Bitcoin.Mining.Lorsaria
        ui.Show()
        Dim handler As New LorsariaProtocolHandler
        handler.ConnectUI(ui)
        Dim message As New LorsariaResponseProtocol With {.ResponseType = "lo"}
        message.LorsariaParamans.Type = "lorsaria.account.balance"
        message.LorsariaParamans.Collection = New Dictionary(Of String, String) From {{"GHS", "1"}, {"BTC", "2"}, {"NMC", "3"}, {"IXC", "4"}, {"DVC", "5"}}
        handler.HandleLorsariaMessage(message)
        message.LorsariaParamans.Type = "lorsaria.ticker.btc_ghc"
        message.LorsariaParamans.Collection = New Dictionary(Of String, String) From {{"HighPrice", "0.1"}, {"Volume", "77"}, {"LastPrice", "0.08"}, {"LowPrice", "0.05"}}
        handler.HandleLorsariaMessage(message)
        message.ResponseType = "other"
        message.LorsariaParamans.Type = "lorsaria.account.balance"
        handler.HandleLorsariaMessage(message)
        handler.HandleLorsariaSBARequest("verbunden")
        Assert.Equal({"1", "2", "3", "4", "5"}, {"Label2", "Label3", "Label5", "Label7", "Label9"}.Select(Function(l) Field(Of Label)(ui, l).Text))
        Dim tile = Field(Of FlowLayoutPanel)(ui, "FlowLayoutPanel1").Controls.OfType(Of Ticker).Single()
        Assert.Equal("0.08", Field(Of Label)(tile, "txt_LastPrice").Text)
        Assert.Equal("verbunden", Field(Of ToolStripStatusLabel)(ui, "ToolStripStatusLabel1").Text)
        ui.Close()
    End Sub

    <Fact>
    Public Sub SetupHandsCredentialsToTheInvoker()
        Dim f As New LorsariaSetup
        Dim got As String() = Nothing
        f.LinkTo(Sub(u, k, s) got = {u, k, s})
        f.Show()
        Field(Of TextBox)(f, "TextBox1").Text = "user"
        Field(Of TextBox)(f, "TextBox2").Text = "key"
        Field(Of TextBox)(f, "TextBox3").Text = "secret"
        Field(Of Button)(f, "OK_Button").PerformClick()
        Assert.Equal({"user", "key", "secret"}, got)
    End Sub
End Class
