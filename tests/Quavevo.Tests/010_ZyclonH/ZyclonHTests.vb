Imports System.Configuration
Imports System.Reflection
Imports GraphApi
Imports Quavevo.ZyclonH
Imports Quavevo.ZyclonH.Facebook
Imports Quavevo.ZyclonH.WorldWideWebPublicData

' Each test starts its own Graph/oEmbed stand-in on a free port and points 010's GraphBaseAddress and OEmbedAddress at it.
Public Class ZyclonHTests
    Implements IDisposable
    Private ReadOnly server As New GraphServer(0)

    Public Sub New()
        server.AddAccount("anna", "tok-anna")
        server.Start()
        Dim settings = PartSettings.Of(GetType(FacebookClient))
        settings("GraphBaseAddress") = server.BaseAddress
        settings("OEmbedAddress") = server.OEmbedAddress
    End Sub

    Private Function Connect() As FacebookClient
        Dim client As New FacebookClient With {.AccesToken = "tok-anna"}
        client.Connect("me", "tok-anna")
        Return client
    End Function

    <Fact>
    Public Sub ConnectLoadsProfilePhotosAndWall()
        Connect().Account.PostText("first")
        Dim account = Connect().Account
        Assert.Equal("anna", account.AccountData.name)
        Assert.Equal("first", account.Wall.data.Single().message)
        Assert.Empty(account.Immages.data)
        Assert.Empty(account.Albums.data)
        Assert.StartsWith(server.BaseAddress & "/me/picture?", account.ImageInfo)
        ' Connect() from the client's own account name and token posts with that token.
        Dim client As New FacebookClient With {.AccesToken = "tok-anna", .AccountConnectionInfo = "me"}
        client.Connect()
        client.Account.PostText("second")
        Assert.Equal(2, Connect().Account.Wall.data.Count)
    End Sub

    <Fact>
    Public Sub PostTextWithPlaceShowsInFeedAndTaggedPlaces()
        Dim zoo = server.AddPlace("Berlin Zoo")
        Dim account = Connect().Account
        account.PostText("Tom & Jerry", zoo)
        Assert.Equal("Tom & Jerry", Connect().Account.Wall.data.Single().message)
        Assert.Equal("Berlin Zoo", account.GetPlacees().ArrayOfPlaces.Single().place.name)
    End Sub

    <Fact>
    Public Sub UploadImmageSendsPictureWithCaptionAndCloses()
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim file = IO.Path.Combine(dir, "upload.png")
        Using b As New Bitmap(64, 64)
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Dim f As New UploadImmage With {.InnerClient = Connect()}
        Dim progress = 0, done As Net.UploadFileCompletedEventArgs = Nothing
        AddHandler f.InnerClient.Account.FacebookUploadProgessChange, Sub(s, e) progress += 1
        AddHandler f.InnerClient.Account.FacebookUploadFertig, Sub(s, e) done = e
        f.Show()
        Dim dialog = UiHelper.Field(Of OpenFileDialog)(f, "OpenFileDialog1")
        dialog.InitialDirectory = dir : dialog.FileName = file
        UiHelper.AnswerBoxes(Sub() f.Open())
        UiHelper.Field(Of RichTextBox)(f, "RichTextBox1").Text = "Sommer am See"
        f.Save()
        Dim until = Date.Now.AddSeconds(10)
        While done Is Nothing AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Application.DoEvents()
        Assert.Null(done.Error)
        Assert.True(progress > 0)
        Assert.True(f.IsDisposed)
        Dim photo = Connect().Account.Immages.data.Single()
        Assert.Equal("Sommer am See", photo.name)
        Assert.Equal(IO.File.ReadAllBytes(file), IO.File.ReadAllBytes(IO.Path.Combine(server.UploadFolder, photo.id & ".png")))
    End Sub

    <Fact>
    Public Sub SearchPlacesPagesWithCursorAndQueryLooksEachUp()
        server.PageSize = 2
        For Each name In {"Cafe Nord", "Hafen", "Cafe Sued", "Cafe West"}
            server.AddPlace(name)
        Next
        Dim account = Connect().Account
        Dim first = account.SerachPlaces("cafe")
        Assert.Equal({"Cafe Nord", "Cafe Sued"}, first.data.Select(Function(p) p.name))
        Assert.Equal({"Cafe West"}, account.SerachPlaces("cafe", first.paging.cursors.after).data.Select(Function(p) p.name))
        Assert.Equal({"Cafe Nord", "Cafe Sued"}, account.QueryPlaces("cafe").Select(Function(p) p.name))
    End Sub

    <Fact>
    Public Sub SearchWithWrongTokenGivesEmptyResult()
        Dim account As New FacebookAccountInfo With {.AccesToken = "wrong"}
        server.AddPlace("Cafe Nord")
        Assert.Empty(account.SerachPlaces("cafe").data)
    End Sub

    <Fact>
    Public Sub NavigateToDateGivesThatDaysPosts()
        Dim account = Connect().Account
        account.PostText("heute")
        Assert.Equal("heute", account.NavigateToDate(Date.Today).data.Single().message)
        Assert.Empty(account.NavigateToDate(Date.Today.AddDays(-1)).data)
    End Sub

    <Fact>
    Public Sub ManagedPagePostsTextUnlessItMayNotAndListsItsMessages()
        server.AddPage("tok-anna", "Baeckerei", "Food", "tok-page", True)
        server.AddPage("tok-anna", "Archiv", "Museum", "tok-closed", False)
        server.AddMessage("tok-page", "Habt ihr Sonntag offen?")
        Dim pages = Connect().Account.Accounts.PageCollection
        Dim page = pages.First(Function(p) p.name = "Baeckerei").GetPage()
        Assert.Equal("Baeckerei", page.name)
        Assert.StartsWith(page.id & "_", page.PostText("Frische Brezeln").id)
        Assert.Equal("Habt ihr Sonntag offen?", page.Messages.data.Single().name)
        Dim archive = pages.First(Function(p) p.name = "Archiv").GetPage()
        Assert.Equal("jh-xfail", archive.PostText("x").id)
        Assert.Empty(archive.Messages.data)
    End Sub

    <Fact>
    Public Sub DebugAccessTokenTellsValidFromUnknown()
        Dim client = Connect()
        Assert.True(client.DebugAccessToken().data.is_valid)
        Assert.Equal(client.Account.AccountData.id, client.DebugAccessToken().data.user_id)
        Assert.False(client.DebugAccessToken("nope").data.is_valid)
    End Sub

    <Fact>
    Public Sub YouTubeCheckRecognisesLinksAndLooksThemUp()
        server.AddVideo("ab-C1", "Kanal Intro", "quavevo")
        Assert.True(YouTubeChecker.IsYoutTubeURL("see https://www.youtube.com/watch?feature=x&v=ab-C1"))
        Assert.False(YouTubeChecker.IsYoutTubeURL("https://vimeo.com/12345"))
        Dim result = New YouTubeChecker().CheckYouTubeVideo("https://youtu.be/ab-C1")
        Assert.True(result.IsVaild)
        Assert.Equal("Kanal Intro", result.ResultData.title)
        Assert.False(New YouTubeChecker().CheckYouTubeVideo("https://youtu.be/unknown").IsVaild)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Stop()
    End Sub
End Class
