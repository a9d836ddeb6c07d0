Imports Quavevo.DecisionSupport
Imports Quavevo.DTO
Imports Quavevo.ELLETO.DirectoryParser
Imports Quavevo.Miteren.Matrix
Imports Quavevo.Miteren.Matrix.Amageddon
Imports Quavevo.Miteren.Matrix.Kabbala
Imports Quavevo.Ontology.SchemaOrg
Imports Quavevo.Satelites.Velvevia.Cariola

Public Class CoreTests
    Private Shared Function Chain() As MatrixGraph
        Dim g As New MatrixGraph With {.RootId = "root"}
        g.AddNode(New Node("root", "Root", Layer.Physical))
        g.AddNode(New Node("a", "A", Layer.Physical))
        g.AddNode(New Node("lost", "Lost", Layer.Physical, 0.5, 0.5))
        g.AddEdge(New Edge("a", "root", "up"))
        Return g
    End Function

    <Fact>
    Public Sub MatrixGraphReachabilityGlitchesAndSweep()
        Dim g = Chain()
        Assert.True(g.IsReachable("A", "root"))
        Assert.False(g.IsReachable("root", "a"))
        Assert.Equal("root", g.Neighbors("a").Single().Id)
        Assert.Throws(Of InvalidOperationException)(Sub() g.AddEdge(New Edge("a", "nowhere", "x")))

        Dim det As New GlitchDetector With {.Threshold = 2.0}
        Assert.False(det.IsGlitch(g.Nodes("a"), g))
        Assert.True(det.IsGlitch(g.Nodes("lost"), g))
        ' Entropy of an even split is one bit, above the default threshold.
        Assert.Equal(1.0, EntropyMath.EntropyJABits(g.Nodes("a").Energy), 6)
        Assert.True(New GlitchDetector().IsGlitch(g.Nodes("a"), g))

        Dim op As New ValberixOperator With {.Lambda = 1.0}
        Assert.Equal(1, op.Sweep(g, det))
        Assert.Equal(1.0, g.Nodes("lost").Energy.P_J, 6)
    End Sub

    <Fact>
    Public Sub MatrixManagerLayersAndAverageEnergy()
        Dim m As New MatrixManager
        m.AddNode(New Node("1", "One", Layer.Physical, 1.0, 0.0))
        m.AddNode(New Node("2", "Two", Layer.Physical, 0.0, 1.0))
        m.Connect("1", "2", "link")
        Assert.Throws(Of InvalidOperationException)(Sub() m.AddNode(New Node("1", "Again", Layer.Physical)))
        Assert.Equal(2, m.GetNodesByLayer(Layer.Physical).Count())
        Dim avg = m.GetAverageEnergy()
        Assert.Equal(0.5, avg.AvgJ, 6)
        Assert.Equal(0.5, avg.AvgA, 6)
    End Sub

    <Fact>
    Public Sub AmageddonHeuristicsAndRegistry()
        Dim reg As New EntityRegistry
        Assert.True(reg.Register(New Entity("Virus", Color.Yellow)))
        Dim found As Entity = Nothing
        Assert.True(reg.TryGet("Virus", found))
        Dim engine As New AmageddonHeuristikEngine
        Assert.Equal("Virus steht für Anomalie.", engine.InterpretColor(found))
        Assert.Equal("Kein bekannter Trigger.", engine.Trigger("nichts"))
    End Sub

    <Fact>
    Public Sub SchemaOrgGraphToJsonLdWithAPerson()
        Dim g As New Graph
        g.Add(New Person With {.Name = "Ada", .Email = "ada@example.org"})
        Dim json = g.ToJSONLD()
        Assert.Contains("Ada", json)
        Assert.Contains("ada@example.org", json)
    End Sub

    <Fact>
    Public Sub TreeOfLifeAndDecisionScores()
        Assert.True(TreeOfLifeHelpers.IsConnected(Sefirah.Keter, Sefirah.Chokhmah))
        Assert.False(TreeOfLifeHelpers.IsConnected(Sefirah.Keter, Sefirah.Malkuth))
        ' 1 Feb is day 31 of the year also in the afternoon.
        Assert.Equal(1, Global.Quavevo.Matrix.Cycles.Phase(New Date(2026, 2, 1, 18, 0, 0), 5))

        Dim dm As New DecisionMatrix
        dm.Criteria.Add(New Criterion With {.Name = "Preis", .Weight = 2})
        dm.Criteria.Add(New Criterion With {.Name = "Spaß", .Weight = 1})
        Dim a As New DecisionOption With {.Name = "A"}
        a.Scores("Preis") = 3 : a.Scores("Spaß") = 1
        Dim b As New DecisionOption With {.Name = "B"}
        b.Scores("Spaß") = 5
        dm.Options.Add(a) : dm.Options.Add(b)
        Dim s = dm.CalculateScores()
        Assert.Equal(7.0, s("A"))
        Assert.Equal(5.0, s("B"))
    End Sub

    <Fact>
    Public Sub DirectoryLanguageSamplesPrintBothTrees()
        Dim main = GetType(Lexer).Assembly.GetType("Quavevo.ELLETO.DirectoryParser.TestParser").GetMethod("Main", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
        Dim out As New StringWriter
        Dim old = Console.Out
        Console.SetOut(out)
        Try
            main.Invoke(Nothing, Nothing)
        Finally
            Console.SetOut(old)
        End Try
        Dim text = out.ToString()
        Assert.DoesNotContain("Fehler", text)
        Assert.Contains("@bob", text)
        Assert.Contains("@campus:haus-g:quavevo", text)
    End Sub

    <Fact>
    Public Sub ParserReportsUnexpectedToken()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() New Parser(New Lexer("@a{ @b{ }").Tokenize()).Parse())
        Assert.Contains("Unerwartetes Token", ex.Message)
        Dim root = New Parser(New Lexer("@a{ @(./a/) @b{ } }").Tokenize()).Parse()
        Assert.Equal("a", root.Definitions.Single().Name)
        Assert.Equal("b", root.Definitions.Single().Children.Single(Function(c) c.Name = "b").Name)
    End Sub

    <Fact>
    Public Sub HDateParsesFormatsAndCounts()
        Dim d = HDate.Parse("ROOT-DATE+10")
        Assert.Equal(New Date(1970, 1, 11), d.AbsoluteDate)
        Assert.Equal("ROOT-DATE+-5", (HDate.Root - 5).ToString())
        Assert.Equal(-5, HDate.Parse((HDate.Root - 5).ToString()).Days)
        Assert.Equal(10, d - HDate.Root)
        Dim r As HDate
        Assert.False(HDate.TryParse("ROOT-DATE+x", r))
        Assert.True(r.IsRoot)
        Assert.Equal("H-DATETIME+1.500000", HDateTime.Parse("H-DATETIME+1.5").ToString())
    End Sub

    <Fact>
    Public Sub HDateTimeConvertsBerlinWallClockToUtc()
        Dim summer As New HDateTime(New Date(2024, 7, 1, 12, 0, 0))
        Assert.Equal(New Date(2024, 7, 1, 10, 0, 0), summer.AbsoluteUtc)
        Dim winter = HDateTime.FromUtc(New Date(2024, 1, 1, 12, 0, 0, DateTimeKind.Utc))
        Assert.Equal(New Date(2024, 1, 1, 13, 0, 0), winter.AbsoluteDateTime)
    End Sub

    <Fact>
    Public Sub CariolaFramesCarryOpcodeAndParameter()
        Assert.Equal("40-C8", BitConverter.ToString(TransceiverProtocol.BuildFrame(ByteCommand.SetTxPower, 200)))
        Assert.Equal(New Byte() {ByteCommand.ModeTransmit}, TransceiverProtocol.BuildFrame(ByteCommand.ModeTransmit))
        Assert.Equal("MODE_TX", ByteCommandMap.Map(ByteCommand.ModeTransmit).Name)
    End Sub

    <Fact>
    Public Sub PagedResultCountsPages()
        Dim page As New PagedResult(Of Integer) With {.Items = {1, 2}, .TotalCount = 5, .Page = 1, .PageSize = 2}
        Assert.Equal(3, page.TotalPages)
        Assert.True(page.HasNextPage)
        Assert.False(page.HasPreviousPage)
    End Sub
End Class
