Imports Quavevo.Host

Public Class HostTests
    <Fact>
    Public Sub MainWindowReadsConfigurationAndStartsFoundPlugin()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim generic As String = Path.Combine(dir, "Integration", "generic", "sample")
        Directory.CreateDirectory(generic)
        File.Copy(Path.Combine(dir, "SamplePlugin.dll"), Path.Combine(generic, "SamplePlugin.dll"), True)
        Try
            Using main As New MainForm
                Assert.Equal("basic", main.Controller.Value("dissplayIntegrationErrors"))
                Assert.Same(main.Controller, main.ControllerProxy)
                UiHelper.ShowClosingMessageBoxes(main)
                Dim integration = main.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = "Integration")
                Dim items = integration.DropDownItems.OfType(Of ToolStripMenuItem).ToDictionary(Function(i) i.Text)
                Assert.True(items.ContainsKey("Sample Screen"))
                items("Sample: Start").PerformClick()
                Assert.Same(main.Controller, main.Tag)
            End Using
        Finally
            Directory.Delete(generic, True)
        End Try
    End Sub
End Class
