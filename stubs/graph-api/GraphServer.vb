' Stand-in for the Facebook Graph API (https://graph.facebook.com) and YouTube's oEmbed endpoint
' (https://www.youtube.com/oembed) that 010 ZyclonH calls. Listens on http://127.0.0.1:PORT/ and keeps in memory
' accounts (name:token), the pages they manage (each with its own token) and their messages (the conversations edge),
' posts (user and page feeds, with place or link), uploaded photos (the files are stored in UploadFolder), places
' (searched by name, paged with an "after" cursor), token debug, and YouTube videos for oEmbed. Every answer is computed from what it holds.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Web
Imports System.Web.Script.Serialization

Public Class GraphServer
    Private ReadOnly _listener As New HttpListener()
    Private ReadOnly _json As New JavaScriptSerializer()
    Private ReadOnly _tokens As New Dictionary(Of String, String)                           ' token -> user or page id
    Private ReadOnly _objects As New Dictionary(Of String, Dictionary(Of String, Object))     ' id -> Graph object; keys with "_" stay inside
    Private ReadOnly _places As New List(Of String)
    Private ReadOnly _videos As New Dictionary(Of String, String())                          ' video id -> title, author
    Private _nextId As Long = 1000
    Public ReadOnly Property Port As Integer
    Public ReadOnly Property UploadFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "graph-api-uploads")
    ''' <summary>How many hits one search page holds (the Graph's default is 25).</summary>
    Public Property PageSize As Integer = 25

    ''' <summary>Port 0 takes a free port.</summary>
    Public Sub New(port As Integer)
        If port = 0 Then
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start() : port = CType(probe.LocalEndpoint, IPEndPoint).Port : probe.Stop()
        End If
        Me.Port = port
        _listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        IO.Directory.CreateDirectory(UploadFolder)
    End Sub

    Public ReadOnly Property BaseAddress As String
        Get
            Return $"http://127.0.0.1:{Port}"
        End Get
    End Property

    Public ReadOnly Property OEmbedAddress As String
        Get
            Return BaseAddress & "/oembed"
        End Get
    End Property

    Private Function NewObject(kind As String, name As String) As Dictionary(Of String, Object)
        _nextId += 1
        Dim o As New Dictionary(Of String, Object) From {{"id", _nextId.ToString()}, {"_kind", kind}, {"_time", DateTimeOffset.UtcNow.ToUnixTimeSeconds()}}
        If name IsNot Nothing Then o("name") = name
        _objects(o("id").ToString()) = o
        Return o
    End Function

    Public Function AddAccount(name As String, token As String) As String
        Dim o = NewObject("user", name)
        _tokens(token) = o("id").ToString()
        Return o("id").ToString()
    End Function

    ''' <summary>A page managed by the account of ownerToken; it acts with pageToken.</summary>
    Public Function AddPage(ownerToken As String, name As String, category As String, pageToken As String, canPost As Boolean) As String
        Dim o = NewObject("page", name)
        o("category") = category : o("can_post") = canPost : o("_owner") = _tokens(ownerToken) : o("_token") = pageToken
        _tokens(pageToken) = o("id").ToString()
        Return o("id").ToString()
    End Function

    ''' <summary>A message to the page that acts with pageToken; its text is the name.</summary>
    Public Function AddMessage(pageToken As String, text As String) As String
        Dim o = NewObject("message", text)
        o("_owner") = _tokens(pageToken)
        Return o("id").ToString()
    End Function

    Public Function AddPlace(name As String) As String
        Dim o = NewObject("place", name)
        _places.Add(o("id").ToString())
        Return o("id").ToString()
    End Function

    Public Sub AddVideo(videoId As String, title As String, author As String)
        _videos(videoId) = {title, author}
    End Sub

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
                SyncLock _objects
                    body = Answer(ctx.Request, status)
                End SyncLock
            Catch ex As Exception
                status = 400 : body = _json.Serialize(New With {.error = New With {.message = ex.Message, .type = "GraphMethodException", .code = 100}})
            End Try
            Dim bytes = Encoding.UTF8.GetBytes(body)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "application/json"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    Private Function Answer(req As HttpListenerRequest, ByRef status As Integer) As String
        Dim path = req.Url.AbsolutePath.Trim("/"c).Split("/"c)
        Dim query = HttpUtility.ParseQueryString(req.Url.Query)
        Dim body As Byte()
        Using m As New IO.MemoryStream
            req.InputStream.CopyTo(m) : body = m.ToArray()
        End Using
        Dim form = If(req.HttpMethod = "POST" AndAlso Not If(req.ContentType, "").StartsWith("multipart"), HttpUtility.ParseQueryString(Encoding.UTF8.GetString(body)), New Specialized.NameValueCollection)
        If path(0) = "oembed" Then Return OEmbed(query("url"), status)
        If path(0) = "debug_token" Then
            Dim owner As String = Nothing
            Dim valid = _tokens.TryGetValue(If(query("input_token"), ""), owner)
            Return _json.Serialize(New With {.data = New With {.user_id = owner, .is_valid = valid}})
        End If
        Dim self As String = Nothing
        If Not _tokens.TryGetValue(If(If(form("access_token"), query("access_token")), ""), self) Then
            status = 400 : Return _json.Serialize(New With {.error = New With {.message = "Invalid OAuth access token.", .type = "OAuthException", .code = 190}})
        End If
        If path(0) = "search" Then Return Search(If(query("q"), ""), query("after"))
        Dim id = If(path(0) = "me", self, path(0))
        If Not _objects.ContainsKey(id) Then status = 404 : Return _json.Serialize(New With {.error = New With {.message = "Unknown object " & id, .code = 803}})
        If path.Length = 1 Then Return _json.Serialize(Shown(_objects(id)))
        Dim owned = _objects.Values.Where(Function(o) o.ContainsKey("_owner") AndAlso id.Equals(o("_owner")))
        Select Case path(1)
            Case "feed", "posts"
                If req.HttpMethod = "POST" Then Return Post(id, form("message"), form("link"), form("place"), status)
                Dim since = If(query("since") Is Nothing, Long.MinValue, Long.Parse(query("since")))
                Dim [until] = If(query("until") Is Nothing, Long.MaxValue, Long.Parse(query("until")))
                Return List(owned.Where(Function(o) o("_kind").Equals("post") AndAlso CLng(o("_time")) >= since AndAlso CLng(o("_time")) < [until]).Reverse())
            Case "photos"
                If req.HttpMethod = "POST" Then Return Upload(id, query("message"), req.ContentType, body)
                Return List(owned.Where(Function(o) o("_kind").Equals("photo")).Reverse())
            Case "albums"
                Dim photos = owned.Count(Function(o) o("_kind").Equals("photo"))
                Return List(If(photos = 0, {}, {New Dictionary(Of String, Object) From {{"id", id & "_timeline"}, {"name", "Timeline Photos"}, {"count", photos}}}))
            Case "tagged_places"
                Return List(owned.Where(Function(o) o.ContainsKey("place")).Select(Function(o) New Dictionary(Of String, Object) From {{"id", o("id")}, {"created_time", o("created_time")}, {"place", o("place")}}))
            Case "conversations"
                Return List(owned.Where(Function(o) o("_kind").Equals("message")).Reverse())
            Case "accounts"
                Return List(owned.Where(Function(o) o("_kind").Equals("page")).Select(Function(o) New Dictionary(Of String, Object) From {
                    {"id", o("id")}, {"name", o("name")}, {"category", o("category")}, {"access_token", o("_token")},
                    {"category_list", {New With {.id = "cat_" & o("category").ToString(), .name = o("category")}}}}))
        End Select
        status = 404 : Return _json.Serialize(New With {.error = New With {.message = "Unknown edge " & path(1), .code = 2500}})
    End Function

    Private Shared Function Shown(o As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
        Return o.Where(Function(p) Not p.Key.StartsWith("_")).ToDictionary(Function(p) p.Key, Function(p) p.Value)
    End Function

    Private Function List(items As IEnumerable(Of Dictionary(Of String, Object))) As String
        Return _json.Serialize(New With {.data = items.Select(AddressOf Shown).ToArray()})
    End Function

    Private Function Post(owner As String, message As String, link As String, place As String, ByRef status As Integer) As String
        If _objects(owner)("_kind").Equals("page") AndAlso Not CBool(_objects(owner)("can_post")) Then
            status = 403 : Return _json.Serialize(New With {.error = New With {.message = "The page may not post.", .code = 200}})
        End If
        Dim p = NewObject("post", Nothing)
        _objects.Remove(p("id").ToString()) : p("id") = owner & "_" & p("id").ToString() : _objects(p("id").ToString()) = p
        p("_owner") = owner : p("created_time") = Date.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss'+0000'")
        If message IsNot Nothing Then p("message") = message
        If link IsNot Nothing Then p("link") = link
        If place IsNot Nothing AndAlso _places.Contains(place) Then p("place") = Shown(_objects(place))
        Return _json.Serialize(New With {.id = p("id")})
    End Function

    ''' <summary>Stores the multipart upload's file in UploadFolder; the caption is the message.</summary>
    Private Function Upload(owner As String, message As String, contentType As String, body As Byte()) As String
        Dim boundary = "--" & contentType.Substring(contentType.IndexOf("boundary=") + 9).Trim(""""c)
        Dim text = Encoding.GetEncoding(28591).GetString(body)
        Dim head = text.IndexOf(vbCrLf & vbCrLf) + 4
        Dim file = Regex.Match(text.Substring(0, head), "filename=""([^""]*)""").Groups(1).Value
        Dim p = NewObject("photo", message)
        p("_owner") = owner : p("created_time") = Date.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss'+0000'")
        p("_file") = IO.Path.Combine(UploadFolder, p("id").ToString() & IO.Path.GetExtension(file))
        IO.File.WriteAllBytes(p("_file").ToString(), body.Skip(head).Take(text.IndexOf(vbCrLf & boundary, head) - head).ToArray())
        Return _json.Serialize(New With {.id = p("id")})
    End Function

    ''' <summary>Places whose name holds q; the cursor "after" is the position after the last hit sent.</summary>
    Private Function Search(q As String, after As String) As String
        Dim hits = _places.Where(Function(p) _objects(p)("name").ToString().IndexOf(q, StringComparison.OrdinalIgnoreCase) >= 0).ToList()
        Dim start = If(after Is Nothing, 0, BitConverter.ToInt32(Convert.FromBase64String(after), 0))
        Dim page = hits.Skip(start).Take(PageSize).Select(Function(p) Shown(_objects(p))).ToArray()
        Dim cursors = New With {.after = Convert.ToBase64String(BitConverter.GetBytes(start + page.Length))}
        Return _json.Serialize(New With {.data = page, .paging = New With {.cursors = cursors}})
    End Function

    Private Function OEmbed(url As String, ByRef status As Integer) As String
        Dim m = Regex.Match(If(url, ""), "youtu(?:be\.com/watch\?(?:.*?&)?v=|\.be/)([\w\-]+)")
        If Not m.Success OrElse Not _videos.ContainsKey(m.Groups(1).Value) Then status = 404 : Return "Not Found"
        Dim v = m.Groups(1).Value, info = _videos(v)
        Return _json.Serialize(New With {.type = "video", .version = "1.0", .title = info(0), .author_name = info(1),
            .author_url = "https://www.youtube.com/@" & info(1), .provider_name = "YouTube", .provider_url = "https://www.youtube.com/",
            .width = 200, .height = 113, .html = $"<iframe width=""200"" height=""113"" src=""https://www.youtube.com/embed/{v}?feature=oembed""></iframe>",
            .thumbnail_url = $"https://i.ytimg.com/vi/{v}/hqdefault.jpg", .thumbnail_width = 480, .thumbnail_height = 360})
    End Function
End Class
