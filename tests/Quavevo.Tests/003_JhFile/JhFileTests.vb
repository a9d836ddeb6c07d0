Imports System.Reflection
Imports System.Web
Imports System.Web.Hosting
Imports Quavevo
Imports Quavevo.BeldatixFrame.Security

Public Class JhFileTests
    Private Shared Function TempJh() As String
        Return Path.Combine(Path.GetTempPath(), "jh-" & Guid.NewGuid().ToString("N") & ".jh")
    End Function

    ' Reads a page's header entry (type, offset, length) straight from the saved bytes: key, Int32 type/offset/length.
    Private Shared Function Entry(file As Byte(), key As String) As Integer()
        Dim k = Text.Encoding.UTF8.GetBytes(key)
        Dim i = Enumerable.Range(6, file.Length - 6 - k.Length).First(Function(p) file.Skip(p).Take(k.Length).SequenceEqual(k)) + k.Length
        Return {BitConverter.ToInt32(file, i), BitConverter.ToInt32(file, i + 4), BitConverter.ToInt32(file, i + 8)}
    End Function

    Private Shared Function PageBytes(file As Byte(), key As String, dataStart As Integer) As Byte()
        Dim e = Entry(file, key)
        Return file.Skip(dataStart + e(1)).Take(e(2)).ToArray()
    End Function

    ' The bytes of a file that a component still holds open.
    Private Shared Function ReadShared(path As String) As Byte()
        Using s As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), m As New MemoryStream
            s.CopyTo(m)
            Return m.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub TextImageAndRawPagesRoundTripThroughAJhFile()
        Dim path = TempJh(), other = TempJh()
        File.WriteAllBytes(path, New Byte(499) {})
        Dim c As New ValrebexQuavevoFileComponent
        c.UpdateOrAddWhitePage("raw", 0, New Byte() {1, 0, 0, 0, 9})
        c.UpdateOrAddWhitePage("text", "Grüße")
        c.UpdateOrAddWhitePage("image", New Bitmap(2, 3))
        c.SaveFile(path)
        ' The component keeps its file open: it saves again.
        c.SaveFile()
        c.Dispose()
        Dim saved = File.ReadAllBytes(path)
        Dim dataStart = saved.Length - {"raw", "text", "image"}.Sum(Function(k) Entry(saved, k)(2))
        Assert.Equal(CInt(ValrebexQuavevoEntityType.Text), Entry(saved, "text")(0))
        Assert.Equal(CInt(ValrebexQuavevoEntityType.Image), Entry(saved, "image")(0))
        Assert.Equal("Grüße", Text.Encoding.UTF8.GetString(PageBytes(saved, "text", dataStart)))
        Using img = Image.FromStream(New MemoryStream(PageBytes(saved, "image", dataStart)))
            Assert.Equal(New Size(2, 3), img.Size)
        End Using

        Using loaded = ValrebexQuavevoFileComponent.LoadFile(path)
            Assert.Equal({"raw", "text", "image"}, loaded.ListAllWhitePageKeys())
            loaded.SaveFile()
        End Using
        Assert.Equal(saved, File.ReadAllBytes(path))
        Using again = ValrebexQuavevoFileComponent.LoadFile(path)
            again.SaveFile(other)
        End Using
        Assert.Equal(saved, File.ReadAllBytes(other))
        File.Delete(path) : File.Delete(other)
        ' A component that never held a file is disposed as well.
        Call New ValrebexQuavevoFileComponent().Dispose()
    End Sub

    <Fact>
    Public Sub UpdatesRemovalUndoRedoAndReset()
        Dim path = TempJh()
        Dim c As New ValrebexQuavevoFileComponent
        c.UpdateOrAddWhitePage("a", "one")
        c.UpdateOrAddWhitePage("b", New Bitmap(2, 2))
        c.UpdateOrAddWhitePage("a", "two")
        c.UpdateOrAddWhitePage("b", New Bitmap(4, 5))
        c.UpdateOrAddWhitePage("c", 7, New Byte() {5})
        c.UpdateOrAddWhitePage("c", 0, New Byte() {6, 6})
        c.SaveFile(path)
        Dim saved = ReadShared(path)
        Dim dataStart = saved.Length - {"a", "b", "c"}.Sum(Function(k) Entry(saved, k)(2))
        Assert.Equal("two", Text.Encoding.UTF8.GetString(PageBytes(saved, "a", dataStart)))
        Using img = Image.FromStream(New MemoryStream(PageBytes(saved, "b", dataStart)))
            Assert.Equal(New Size(4, 5), img.Size)
        End Using
        Assert.Equal(0, Entry(saved, "c")(0))
        Assert.Equal(New Byte() {6, 6}, PageBytes(saved, "c", dataStart))

        Assert.True(c.RemoveWhitePage("b"))
        Assert.False(c.RemoveWhitePage("x"))
        Assert.Equal({"a", "c"}, c.ListAllWhitePageKeys())
        ' One undo step per change: 6 updates and 2 removals.
        Assert.True(c.Undo())
        Assert.True(c.Undo())
        Assert.Equal({"a", "b", "c"}, c.ListAllWhitePageKeys())
        Assert.True(c.Redo())
        Assert.Equal({"a", "c"}, c.ListAllWhitePageKeys())
        Assert.Equal(7, Enumerable.Range(0, 9).Count(Function(i) c.Undo()))
        Assert.Empty(c.ListAllWhitePageKeys())
        c.Dispose()

        Using loaded = ValrebexQuavevoFileComponent.LoadFile(path)
            loaded.UpdateOrAddWhitePage("d", "new")
            Assert.True(loaded.RemoveWhitePage("a"))
            loaded.ResetToInitialState()
            Assert.Equal({"a", "b", "c"}, loaded.ListAllWhitePageKeys())
            loaded.SaveFile()
        End Using
        Assert.Equal(saved, File.ReadAllBytes(path))
        File.Delete(path)
    End Sub

    ' A request as the ASP.NET host hands it over: verb and Origin header.
    Private Class CorsRequest
        Inherits SimpleWorkerRequest
        Private ReadOnly _verb As String, _origin As String
        Public Sub New(verb As String, origin As String)
            MyBase.New("/", Path.GetTempPath(), "page.ashx", "", New StringWriter())
            _verb = verb : _origin = origin
        End Sub
        Public Overrides Function GetHttpVerbName() As String
            Return _verb
        End Function
        Public Overrides Function GetUnknownRequestHeaders() As String()()
            Return {New String() {"Origin", _origin}}
        End Function
    End Class

    ' Runs the module's BeginRequest and PreSendRequestHeaders steps on one request; gives the status and headers.
    ' It runs in an AppDomain of its own: once an HttpContext is built, System.Web takes over the configuration
    ' system of its domain, which the other tests share.
    Public Class CorsRunner
        Inherits MarshalByRefObject
        Public Function Run(verb As String, origin As String) As Dictionary(Of String, String)
            Dim m As New QuavevoCorsModule
            HttpContext.Current = New HttpContext(New CorsRequest(verb, origin))
            For Each stepName In {"OnBeginRequest", "OnPreSendRequestHeaders"}
                GetType(QuavevoCorsModule).GetMethod(stepName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {Nothing, EventArgs.Empty})
            Next
            Dim r = HttpContext.Current.Response
            HttpContext.Current = Nothing
            Dim result = r.Headers.AllKeys.ToDictionary(Function(k) k, Function(k) r.Headers(k))
            result("status") = r.StatusCode.ToString()
            Return result
        End Function
    End Class

    Private Shared ReadOnly Runner As New Lazy(Of CorsRunner)(
        Function() DirectCast(AppDomain.CreateDomain("cors", Nothing, AppDomain.CurrentDomain.SetupInformation).CreateInstanceAndUnwrap(
            GetType(CorsRunner).Assembly.FullName, GetType(CorsRunner).FullName), CorsRunner))

    Private Shared Function RunCors(verb As String, origin As String) As Dictionary(Of String, String)
        Return Runner.Value.Run(verb, origin)
    End Function

    <Fact>
    Public Sub CorsPreflightFromAllowedOriginGetsHeaders()
        Dim r = RunCors("OPTIONS", "https://app.open-network.example:8443")
        Assert.Equal("204", r("status"))
        Assert.Equal("https://app.open-network.example:8443", r("Access-Control-Allow-Origin"))
        Assert.Equal("Origin", r("Vary"))
        Assert.Equal("GET,POST,PUT,PATCH,DELETE,OPTIONS,HEAD", r("Access-Control-Allow-Methods"))
        Assert.Equal("true", r("Access-Control-Allow-Credentials"))
    End Sub

    <Theory>
    <InlineData("http://open-network.example")>
    <InlineData("https://notopen-network.example")>
    <InlineData("null")>
    Public Sub CorsPreflightFromOtherOriginIsRefused(origin As String)
        Dim r = RunCors("OPTIONS", origin)
        Assert.Equal("403", r("status"))
        Assert.False(r.ContainsKey("Access-Control-Allow-Origin"))
    End Sub

    <Fact>
    Public Sub CorsHeadersOnRequestsOnlyForAllowedOrigin()
        Dim allowed = RunCors("GET", "https://open-network.example")
        Assert.Equal("200", allowed("status"))
        Assert.Equal("https://open-network.example", allowed("Access-Control-Allow-Origin"))
        Dim other = RunCors("GET", "https://evil.example")
        Assert.Equal("200", other("status"))
        Assert.False(other.ContainsKey("Access-Control-Allow-Origin"))
    End Sub
End Class
