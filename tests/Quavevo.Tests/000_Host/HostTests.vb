Imports Quavevo.Host
Imports Quavevo.Integration
Imports Quavevo.Valrebex.UI

Public Class HostTests
    <Fact>
    Public Sub MainWindowReadsConfigurationAndStartsFoundPlugin()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim generic As String = Path.Combine(dir, "Integration", "generic", "sample")
        Directory.CreateDirectory(generic)
        File.Copy(Path.Combine(dir, "SamplePlugin.dll"), Path.Combine(generic, "SamplePlugin.dll"), True)
        ' A file that is no .NET library does not keep the plug-in beside it from loading.
        Dim native As String = Path.Combine(dir, "Integration", "generic", "native.dll")
        File.WriteAllText(native, "no library")
        Try
            Using main As New MainForm
                Assert.Equal("basic", main.Controller.Value("dissplayIntegrationErrors"))
                UiHelper.ShowClosingMessageBoxes(main)
                Dim integration = main.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = "Integration")
                Dim items = integration.DropDownItems.OfType(Of ToolStripMenuItem).ToDictionary(Function(i) i.Text)
                ' The attributed screen opens again after the user closed it.
                items("Sample Screen").PerformClick()
                main.MdiChildren.Single().Close()
                items("Sample Screen").PerformClick()
                Assert.Equal("SampleScreen", main.MdiChildren.Single(Function(c) Not c.IsDisposed).GetType().Name)
                items("Sample: Start").PerformClick()
                Assert.Same(main.Controller, main.Tag)
            End Using
        Finally
            Directory.Delete(generic, True)
            File.Delete(native)
        End Try
    End Sub
    <Fact>
    Public Sub RootModeRedirectsWhenAPluginCannotLoad()
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim config = Path.Combine(bin, "Quavevo.config")
        Dim shipped = File.ReadAllText(config)
        Dim root = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Dim generic = Path.Combine(root, "Integration", "generic")
        Directory.CreateDirectory(generic)
        File.Copy(Path.Combine(bin, "..", "..", "..", "BrokenPlugin", "bin", "Debug", "BrokenPlugin.dll"), Path.Combine(generic, "BrokenPlugin.dll"))
        File.WriteAllText(config, "dissplayIntegrationErrors=root")
        Try
            AppHost.AppHostServer.Redirects.Clear()
            Dim plugins As New PluginController(New QuavevoController(root))
            plugins.Init()
            Assert.Null(plugins.Plugins.Single())
            Assert.Equal({"Plesk -> https://support.example/app-error"}, AppHost.AppHostServer.Redirects)
        Finally
            File.WriteAllText(config, shipped)
            Directory.Delete(root, True)
        End Try
    End Sub
End Class
