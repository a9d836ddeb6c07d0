' Stand-in for the outside services of 006 Lorsaria (the Facebook feed post goes to stubs/graph-api), all on http://127.0.0.1:PORT:
'   GET  /accounts/profile/json/TOKEN   the mining pool's account profile (hashrate, estimated/unconfirmed/confirmed reward)
'   GET  /de/address/ADDRESS?format=json blockchain.info's address summary (n_tx, total_received, total_sent, final_balance)
'   POST /api/ghash.io/hashrate          cex.io's hashrate call without an API key (as Lorsaria_CloudController posts it): its error
' Accounts: pool:TOKEN:worker=Mhash/s,...  addr:ADDRESS:+satoshi,-satoshi,...
' A found block (FoundBlock) shares 25 BTC among the pool accounts by hashrate as unconfirmed reward; Confirm moves it
' to the confirmed reward. Answers are computed from what the server holds.
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Class LorsariaServer
    Public Const BlockReward As Decimal = 25D
    Private Class PoolAccount
        Public Workers As New Dictionary(Of String, Decimal)
        Public Unconfirmed, Confirmed As Decimal
    End Class
    Private ReadOnly _pool As New Dictionary(Of String, PoolAccount)
    Private ReadOnly _addresses As New Dictionary(Of String, List(Of Long))
    Private ReadOnly _listener As New HttpListener()
    Public ReadOnly Property Port As Integer
    ''' <summary>The bodies of cex.io's hashrate calls received, in order.</summary>
    Public ReadOnly Property HashrateCalls As New List(Of String)

    ''' <summary>Port 0 takes a free port.</summary>
    Public Sub New(port As Integer, accounts As IEnumerable(Of String))
        For Each account In accounts
            Dim p = account.Split(":"c)
            Select Case p(0)
                Case "pool"
                    _pool(p(1)) = New PoolAccount
                    For Each w In p(2).Split(","c).Select(Function(x) x.Split("="c))
                        _pool(p(1)).Workers(w(0)) = Decimal.Parse(w(1), CultureInfo.InvariantCulture)
                    Next
                Case "addr" : _addresses(p(1)) = p(2).Split(","c).Select(AddressOf Long.Parse).ToList()
            End Select
        Next
        If port = 0 Then
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start() : port = CType(probe.LocalEndpoint, IPEndPoint).Port : probe.Stop()
        End If
        Me.Port = port
        _listener.Prefixes.Add($"http://127.0.0.1:{port}/")
    End Sub

    Public ReadOnly Property BaseAddress As String
        Get
            Return $"http://127.0.0.1:{Port}"
        End Get
    End Property

    Public Sub Start()
        _listener.Start()
        Dim t As New Threading.Thread(AddressOf Listen) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        _listener.Close()
    End Sub

    ''' <summary>A block found by the pool: its reward is shared among the accounts by hashrate (unconfirmed).</summary>
    Public Sub FoundBlock()
        SyncLock _pool
            Dim total = _pool.Values.Sum(Function(a) a.Workers.Values.Sum())
            For Each a In _pool.Values
                If total > 0 Then a.Unconfirmed += Math.Round(BlockReward * a.Workers.Values.Sum() / total, 8)
            Next
        End SyncLock
    End Sub

    Public Sub Confirm()
        SyncLock _pool
            For Each a In _pool.Values
                a.Confirmed += a.Unconfirmed : a.Unconfirmed = 0
            Next
        End SyncLock
    End Sub

    ''' <summary>A transaction to (positive) or from (negative) an address, in satoshi.</summary>
    Public Sub Receive(address As String, satoshi As Long)
        SyncLock _pool
            If Not _addresses.ContainsKey(address) Then _addresses(address) = New List(Of Long)
            _addresses(address).Add(satoshi)
        End SyncLock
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
                SyncLock _pool
                    body = Answer(ctx.Request, status)
                End SyncLock
            Catch ex As Exception
                status = 400 : body = "{""error"":""" & ex.Message & """}"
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
        Dim body = New IO.StreamReader(req.InputStream, Encoding.UTF8).ReadToEnd()
        Dim form = Web.HttpUtility.ParseQueryString(body)
        Dim last = Uri.UnescapeDataString(path.Last())
        If path.Length = 4 AndAlso String.Join("/", path.Take(3)) = "accounts/profile/json" Then
            If Not _pool.ContainsKey(last) Then status = 401 : Return "{""error"":""invalid token""}"
            Dim a = _pool(last)
            Dim rate = a.Workers.Values.Sum(), total = _pool.Values.Sum(Function(x) x.Workers.Values.Sum())
            Return Json("hashrate", rate, "estimated_reward", If(total = 0, 0D, Math.Round(BlockReward * rate / total, 8)),
                        "unconfirmed_reward", a.Unconfirmed, "confirmed_reward", a.Confirmed)
        ElseIf path.Length >= 2 AndAlso path(path.Length - 2) = "address" Then
            Dim tx = If(_addresses.ContainsKey(last), _addresses(last), New List(Of Long))
            Dim received = tx.Where(Function(t) t > 0).Sum(), sent = -tx.Where(Function(t) t < 0).Sum()
            Return "{""address"":""" & last & """," & Json("n_tx", tx.Count, "total_received", received, "total_sent", sent, "final_balance", received - sent, True).Substring(1)
        ElseIf String.Join("/", path) = "api/ghash.io/hashrate" AndAlso req.HttpMethod = "POST" AndAlso form("key") Is Nothing Then
            HashrateCalls.Add(body)
            Return "{""error"":""API key not set""}"
        End If
        status = 404 : Return "{""error"":""not found""}"
    End Function

    ''' <summary>A JSON object of name/value pairs; values as strings (as the pool sends them) or as numbers.</summary>
    Private Shared Function Json(ParamArray pairs As Object()) As String
        Dim numbers = TypeOf pairs.Last() Is Boolean
        Dim items As New List(Of String)
        For i = 0 To pairs.Length - If(numbers, 2, 1) Step 2
            Dim v = CType(pairs(i + 1), IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            items.Add("""" & CStr(pairs(i)) & """:" & If(numbers, v, """" & v & """"))
        Next
        Return "{" & String.Join(",", items) & "}"
    End Function
End Class
