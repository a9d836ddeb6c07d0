Imports System.Net
Imports Quavevo.Valrebex.UI

Public Class SharedTypesTests
    <Fact>
    Public Sub ControllerReadsItsFolderAndKeepsRuntimeSettings()
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        File.WriteAllLines(Path.Combine(dir, "Quavevo.config"), {"# comment", "lorsaria.SetupMode = static", "url=http://a/?x=1"})
        Dim c As New QuavevoController(dir)
        Assert.Equal(dir & Path.DirectorySeparatorChar, c.RootDir)
        Assert.Equal("static", c.Value("lorsaria.SetupMode"))
        Assert.Equal("http://a/?x=1", c.Value("url"))
        Assert.Null(c.Value("quavevo.user.secure.chk"))
        c.RuntimeSettings.Value("FacebookAccesToken") = "t1"
        Assert.Equal("t1", c.RuntimeSettings.Value("FacebookAccesToken"))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub DownloadWebpageReadsALocalPageAndJsonRoundTrips()
        Dim port = New Sockets.TcpListener(IPAddress.Loopback, 0)
        port.Start()
        Dim url = $"http://127.0.0.1:{CType(port.LocalEndpoint, IPEndPoint).Port}/"
        port.Stop()
        Using listener As New HttpListener
            listener.Prefixes.Add(url)
            listener.Start()
            Dim serve = Threading.Tasks.Task.Run(Sub()
                                                      Dim ctx = listener.GetContext()
                                                      Dim body = Text.Encoding.UTF8.GetBytes("{""Name"":""Größe"",""Weight"":2}")
                                                      ctx.Response.OutputStream.Write(body, 0, body.Length)
                                                      ctx.Response.Close()
                                                  End Sub)
            Dim json = QuavevoToolset.QuavevoToolset.DownloadWebpage(url & "page", False)
            serve.Wait()
            Dim c = WebHelperModule.UnserializeObject(Of DecisionSupport.Criterion)(json)
            Assert.Equal("Größe", c.Name)
            Assert.Equal(2.0, c.Weight)
            Assert.Equal(json, Utility.SerializeObject(c))
        End Using
        Assert.Equal(86400L, QuavevoToolset.QuavevoToolset.ConvertDateToUnixTimestamp(New DateTimeOffset(1970, 1, 2, 0, 0, 0, TimeSpan.Zero).LocalDateTime))
    End Sub
End Class
