Imports System.Configuration
Imports System.Security.Principal
Imports System.Threading
Imports Quavevo
Imports Quavevo.DTO
Imports Quavevo.Miteren.Matrix
Imports QuavevoApi

' Each test starts its own Quavevo API stand-in on a free port and points 003's ApiBaseAddress setting at it.
Public Class ApiTests
    Private Shared Function Start(Optional login As Boolean = True) As ValrebexQuavevoAPI
        Dim server As New ApiServer(0, {"alice:secret:admin,editor"})
        server.Start()
        PartSettings.Of(GetType(APIClient))("ApiBaseAddress") = server.BaseAddress
        Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity(""), {})
        Dim api As New ValrebexQuavevoAPI()
        If login Then Assert.True(api.Login("alice", "secret"))
        Return api
    End Function

    ''' <summary>Two nodes through bulk-sync; returns their hall addresses.</summary>
    Private Shared Function Seed(api As ValrebexQuavevoAPI) As Guid()
        Dim halls = {Guid.NewGuid(), Guid.NewGuid()}
        Dim pkg As New MatrixCommitDto()
        For i = 0 To 1
            pkg.NodeChanges.Add(New BulkChangeEntry(Of NodeDto) With {.NodeId = halls(i), .Data = New NodeDto With {.NodeName = "Node" & i, .QuavevoName = "alice"}})
        Next
        Assert.True(api.CommitBulkMatrix(pkg))
        Return halls
    End Function

    <Fact>
    Public Sub LoginSetsRolesRaisesEventAndSession()
        Dim api = Start(False)
        Dim seen As LoginStatusEventArgs = Nothing
        AddHandler api.LoginStatusChanged, Sub(s, e) seen = e
        Assert.True(api.Login("alice", "secret"))
        Assert.NotNull(seen)
        Assert.True(Thread.CurrentPrincipal.IsInRole("editor"))
        Assert.False(Thread.CurrentPrincipal.IsInRole("root"))
        Assert.Equal("alice", api.Session.Username)
        Assert.Equal({"admin", "editor"}, api.Session.Roles)
        Assert.True(api.Session.GetExpirationTime() > Date.UtcNow)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim api = Start(False)
        Assert.False(api.Login("alice", "wrong"))
        Assert.Null(api.Session)
        Assert.Empty(api.GetNodes())
    End Sub

    <Fact>
    Public Sub BulkSyncReachesServerAndNodesAreRead()
        Dim api = Start()
        Dim halls = Seed(api)
        Assert.Equal({"Node0", "Node1"}, api.GetNodes().Select(Function(n) n.NodeName))
        Assert.Equal("Node1", api.GetNodes(halls(1)).NodeName)
        Assert.Empty(api.GetNodes(Guid.NewGuid()).NodeName & "")
    End Sub

    <Fact>
    Public Sub SavedConnectionAndApplicationComeBackWithEdge()
        Dim api = Start()
        Dim halls = Seed(api)
        Dim conn As New DalrotecConnectionDto With {.Type = "link", .Param = "p"}
        conn.EditEntity(halls(1).ToString(), "link", "p")
        Assert.Equal(halls(1), api.SaveConnection(halls(0), conn).Id)
        Assert.Equal("Editor", api.SaveApplication(halls(0), New DalrotecApplicationDto With {.Name = "Editor", .Path = "/bin/ed", .AccessLevel = 2}).Name)
        Assert.Equal("link", api.GetNodeConnections(halls(0)).Single().Type)
        Assert.Equal(2, api.GetNodeApplications(halls(0)).Single().AccessLevel)
        Dim edge = api.GetEdges().Single()
        Assert.Equal({halls(0), halls(1)}, {edge.SourceNodeId, edge.TargetNodeId})
    End Sub

    <Fact>
    Public Sub PostedDolphinIsListedAndFound()
        Dim api = Start()
        Dim posted = New APIClient().PostRequest(Of AddDolphinRequest, PlushDolphinDto)("dolphins", New AddDolphinRequest With {.FirstName = "Flipper", .LastName = "Blau"})
        Assert.Equal("Flipper Blau", api.GetDolphins().Single().FullName)
        Assert.Equal("Flipper", api.GetDolphin(posted.DolphinEntity).FirstName)
    End Sub

    <Fact>
    Public Sub EmptyNodeListGivesNoNodes()
        Dim api = Start()
        Assert.Empty(api.GetNodes())
        Assert.Empty(New QuavevoAPIDalrotecNodeProvider(api).FetchAllNodes())
    End Sub

    <Fact>
    Public Sub NodeProviderStagesConnectionAndCommits()
        Dim api = Start()
        Dim halls = Seed(api)
        Dim provider As New QuavevoAPIDalrotecNodeProvider(api)
        Assert.Equal(2, provider.FetchAllNodes().Count)
        Assert.Equal("Node1", provider.FetchNodeById(halls(1).ToString().ToUpper()).DisplayName)
        provider.AddKhiraDalrotecConnection(halls(0).ToString(), "link", "p")
        Assert.Equal("PENDING", provider.FetchConnectionsFrom(halls(0).ToString()).Single().ToId)
        Assert.Empty(api.GetNodeConnections(halls(0)))
        provider.Commit()
        Assert.Equal("p", api.GetNodeConnections(halls(0)).Single().Param)
    End Sub

    <Fact>
    Public Sub InitializeFromApiLoadsNodesAndEdges()
        Dim api = Start()
        Dim halls = Seed(api)
        Dim conn As New DalrotecConnectionDto
        conn.EditEntity(halls(1).ToString(), "link", "")
        api.SaveConnection(halls(0), conn)
        Dim manager As New MatrixManager()
        manager.InitializeFromApi(api)
        Assert.Equal(2, manager.GetNodesByLayer(Layer.Physical).Count())
        Dim edge = manager.Edges.Single()
        Assert.Equal({"Node0", "Node1"}, {edge.FromId, edge.ToId}.Select(Function(id) manager.Nodes.Single(Function(n) n.Id = id).DisplayName))
        Assert.Equal(0.5, manager.GetAverageEnergy().AvgJ, 3)
        ' Staging before anything was read leaves the server's nodes and edge in place.
        Dim staged As New QuavevoAPIDalrotecNodeProvider(api)
        staged.AddKhiraDalrotecConnection(halls(0).ToString(), "link", "p")
        Assert.Equal(2, staged.FetchAllNodes().Count)
        Assert.Equal({halls(1).ToString(), "PENDING"}, staged.FetchConnectionsFrom(halls(0).ToString()).Select(Function(e) e.ToId))
    End Sub
End Class
