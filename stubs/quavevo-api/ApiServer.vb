' Stand-in for the Quavevo REST API (https://api.quavevo.example/v1) that 003's APIClient / ValrebexQuavevoAPI call.
' Listens on http://127.0.0.1:PORT/v1/, checks logins against the accounts it was given and issues HMAC-SHA256 JWTs
' (sub, unique_name, role, exp); every other call needs a valid Bearer token. Nodes, connections, applications and
' dolphins are kept in memory as they are posted (nodes arrive through grid/nodes/bulk-sync); edges are the
' connections whose Id is another node's hall address.
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports Quavevo
Imports Quavevo.DTO

Public Class ApiServer
    Private ReadOnly _accounts As New Dictionary(Of String, String())   ' user -> password, roles...
    Private ReadOnly _userIds As New Dictionary(Of String, Guid)
    Private ReadOnly _key As Byte() = Guid.NewGuid().ToByteArray()
    Private ReadOnly _listener As New HttpListener()
    Private ReadOnly _nodes As New List(Of NodeDto)
    Private ReadOnly _connections As New Dictionary(Of Guid, List(Of DalrotecConnectionDto))
    Private ReadOnly _applications As New Dictionary(Of Guid, List(Of DalrotecApplicationDto))
    Private ReadOnly _dolphins As New List(Of PlushDolphinDto)
    Public ReadOnly Property Port As Integer

    ''' <summary>Port 0 takes a free port. Accounts are "user:password:role,role".</summary>
    Public Sub New(port As Integer, accounts As IEnumerable(Of String))
        For Each account In accounts
            Dim parts = account.Split(":"c)
            _accounts(parts(0)) = {parts(1)}.Concat(If(parts.Length > 2, parts(2).Split(","c), {})).ToArray()
            _userIds(parts(0)) = Guid.NewGuid()
        Next
        If port = 0 Then
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start() : port = CType(probe.LocalEndpoint, IPEndPoint).Port : probe.Stop()
        End If
        Me.Port = port
        _listener.Prefixes.Add($"http://127.0.0.1:{port}/v1/")
    End Sub

    Public ReadOnly Property BaseAddress As String
        Get
            Return $"http://127.0.0.1:{Port}/v1"
        End Get
    End Property

    Public Sub Start()
        _listener.Start()
        Dim t As New Thread(AddressOf Listen) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        _listener.Close()
    End Sub

    Private Sub Listen()
        While _listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = _listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim status = 200, body As String
            Try
                SyncLock _nodes
                    body = Answer(ctx.Request, status)
                End SyncLock
            Catch ex As Exception
                status = 400 : body = ex.Message
            End Try
            Dim bytes = Encoding.UTF8.GetBytes(If(body, ""))
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "application/json"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    Private Function Answer(req As HttpListenerRequest, ByRef status As Integer) As String
        Dim path = req.Url.AbsolutePath.Substring(4).Trim("/"c).Split("/"c)   ' after "/v1/"
        Dim post = req.HttpMethod = "POST"
        Dim text = New IO.StreamReader(req.InputStream, Encoding.UTF8).ReadToEnd()
        If post AndAlso String.Join("/", path) = "xauth/login" Then Return Login(text.UnserializeStructObject(Of LoginRequest))
        If Not ValidToken(req.Headers("Authorization")) Then status = 401 : Return "{""error"":""unauthorized""}"

        Dim id As Guid
        If path(0) = "dolphins" Then
            If post Then
                Dim r = text.UnserializeStructObject(Of AddDolphinRequest)
                Dim d As New PlushDolphinDto With {.DolphinId = _dolphins.Count + 1, .DolphinEntity = If(Guid.TryParse(r.DolphinEntity, id), id, Guid.NewGuid()),
                    .FirstName = r.FirstName, .LastName = r.LastName, .Description = r.Story, .Image = r.ImageBase64, .IsActive = True,
                    .CreatedAtUtc = Date.UtcNow, .UpdatedAtUtc = Date.UtcNow, .StaticContext = New StaticContextDTO With {.Id = r.StaticContext}}
                d.Self = "dolphins/" & d.DolphinEntity.ToString()
                _dolphins.Add(d)
                Return Utility.SerializeObject(d)
            End If
            If path.Length = 1 Then Return Page(_dolphins, req)
            Return Found(_dolphins.Find(Function(d) path(1) = d.DolphinEntity.ToString()), status)
        End If
        If path.Length < 2 OrElse path(0) <> "grid" OrElse path(1) <> "nodes" Then status = 404 : Return ""
        If path.Length = 2 Then Return Page(_nodes, req)
        If path(2) = "edges" Then Return Page(Edges(), req)
        If post AndAlso path(2) = "bulk-sync" Then Return Utility.SerializeObject(Commit(text.UnserializeStructObject(Of MatrixCommitDto)))
        Dim node = If(Guid.TryParse(path(2), id), _nodes.Find(Function(n) n.HallAddress = id), Nothing)
        If node Is Nothing Then status = 404 : Return ""
        If path.Length = 3 Then Return Utility.SerializeObject(node)
        If path(3) = "connections" Then
            If post Then Return Utility.SerializeObject(Add(_connections, id, text.UnserializeStructObject(Of DalrotecConnectionDto)))
            Return Page(Held(_connections, id), req)
        ElseIf path(3) = "applications" Then
            If post Then Return Utility.SerializeObject(Add(_applications, id, text.UnserializeStructObject(Of DalrotecApplicationDto)))
            Return Page(Held(_applications, id), req)
        End If
        status = 404 : Return ""
    End Function

    Private Function Login(r As LoginRequest) As String
        Dim account As String() = Nothing
        Dim answer As New XauthResponse With {.TokenType = "Bearer"}
        ' A refused login answers with no token: the client's PostRequest would show an HTTP error in a message box.
        If r.Username IsNot Nothing AndAlso _accounts.TryGetValue(r.Username, account) AndAlso account(0) = r.Password Then
            Dim claims As New JwtClaims With {.UserId = _userIds(r.Username).ToString(), .Username = r.Username,
                .Roles = account.Skip(1).ToArray(), .Expiration = DateTimeOffset.UtcNow.AddHours(1).ToUnixTimeSeconds()}
            Dim unsigned = B64("{""alg"":""HS256"",""typ"":""JWT""}") & "." & B64(Utility.SerializeObject(claims))
            answer.AccessToken = unsigned & "." & Sign(unsigned)
            answer.ExpiresIn = 3600
            answer.JhUserId = _userIds(r.Username)
        End If
        Return Utility.SerializeObject(answer)
    End Function

    Private Function ValidToken(header As String) As Boolean
        If header Is Nothing OrElse Not header.StartsWith("Bearer ") Then Return False
        Dim parts = header.Substring(7).Split("."c)
        If parts.Length <> 3 OrElse Sign(parts(0) & "." & parts(1)) <> parts(2) Then Return False
        Dim payload = parts(1).Replace("-"c, "+"c).Replace("_"c, "/"c)
        payload &= New String("="c, (4 - payload.Length Mod 4) Mod 4)
        Dim claims = Encoding.UTF8.GetString(Convert.FromBase64String(payload)).UnserializeStructObject(Of JwtClaims)
        Return claims.Expiration > DateTimeOffset.UtcNow.ToUnixTimeSeconds()
    End Function

    Private Function Sign(text As String) As String
        Using hmac As New HMACSHA256(_key)
            Return B64(hmac.ComputeHash(Encoding.UTF8.GetBytes(text)))
        End Using
    End Function

    Private Shared Function B64(text As String) As String
        Return B64(Encoding.UTF8.GetBytes(text))
    End Function

    Private Shared Function B64(bytes As Byte()) As String
        Return Convert.ToBase64String(bytes).TrimEnd("="c).Replace("+"c, "-"c).Replace("/"c, "_"c)
    End Function

    ''' <summary>Query page (from 1) and pageSize (default 50).</summary>
    Private Shared Function Page(Of T)(items As List(Of T), req As HttpListenerRequest) As String
        Dim p = If(req.QueryString("page") Is Nothing, 1, Integer.Parse(req.QueryString("page")))
        Dim size = If(req.QueryString("pageSize") Is Nothing, 50, Integer.Parse(req.QueryString("pageSize")))
        Dim result As New PagedResult(Of T) With {.Items = items.Skip((p - 1) * size).Take(size).ToList(), .TotalCount = items.Count, .Page = p, .PageSize = size}
        Return Utility.SerializeObject(result)
    End Function

    Private Function Found(Of T As Class)(item As T, ByRef status As Integer) As String
        If item Is Nothing Then status = 404 : Return ""
        Return Utility.SerializeObject(item)
    End Function

    Private Shared Function Held(Of T)(store As Dictionary(Of Guid, List(Of T)), hall As Guid) As List(Of T)
        If Not store.ContainsKey(hall) Then store(hall) = New List(Of T)
        Return store(hall)
    End Function

    Private Shared Function Add(Of T)(store As Dictionary(Of Guid, List(Of T)), hall As Guid, item As T) As T
        Held(store, hall).Add(item)
        Return item
    End Function

    Private Function Edges() As List(Of EdgeDto)
        Return (From c In _connections, target In c.Value
                Where _nodes.Exists(Function(n) n.HallAddress = target.Id)
                Select New EdgeDto With {.SourceNodeId = c.Key, .TargetNodeId = target.Id, .EdgeType = target.Type, .Weight = 1D}).ToList()
    End Function

    Private Function Commit(pkg As MatrixCommitDto) As MatrixCommitResponse
        Dim answer As New MatrixCommitResponse With {.Success = True}
        For Each change In If(pkg.NodeChanges, New List(Of BulkChangeEntry(Of NodeDto)))
            _nodes.RemoveAll(Function(n) n.HallAddress = change.NodeId AndAlso change.NodeId <> Guid.Empty)
            If change.Action = DalrotecAction.Delete Then Continue For
            Dim node = change.Data
            If node.HallAddress = Guid.Empty Then node.HallAddress = If(change.NodeId = Guid.Empty, Guid.NewGuid(), change.NodeId)
            If node.Id = 0 Then node.Id = _nodes.Select(Function(n) n.Id).DefaultIfEmpty(0).Max() + 1
            node.Self = "grid/nodes/" & node.HallAddress.ToString()
            _nodes.Add(node)
        Next
        For Each change In If(pkg.ConnectionChanges, New List(Of BulkChangeEntry(Of DalrotecConnectionDto)))
            Apply(_connections, change.Action, change.NodeId, change.Data, Function(c) c.Id = change.Data.Id, answer)
        Next
        For Each change In If(pkg.ApplicationChanges, New List(Of BulkChangeEntry(Of DalrotecApplicationDto)))
            Apply(_applications, change.Action, change.NodeId, change.Data, Function(a) a.Id = change.Data.Id, answer)
        Next
        answer.Message = $"{_nodes.Count} nodes"
        Return answer
    End Function

    Private Sub Apply(Of T)(store As Dictionary(Of Guid, List(Of T)), action As DalrotecAction, hall As Guid, item As T, same As Predicate(Of T), answer As MatrixCommitResponse)
        If Not _nodes.Exists(Function(n) n.HallAddress = hall) Then
            answer.Success = False
            answer.FailedEntries.Add(New FailedEntryDetail With {.Id = hall, .ErrorMessage = "unknown node", .ErrorCode = 404})
            Return
        End If
        If action <> DalrotecAction.Create Then Held(store, hall).RemoveAll(same)
        If action <> DalrotecAction.Delete Then Add(store, hall, item)
    End Sub
End Class
