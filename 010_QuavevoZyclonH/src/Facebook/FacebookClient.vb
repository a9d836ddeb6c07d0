' Wraps HTTP calls for one account against the configured graph base address: reads come back as
' text from QuavevoToolset.DownloadWebpage and are turned into data-model objects by
' WebHelperModule.UnserializeObject, while posts and uploads go through WebClient.
' FacebookClient.Connect calls GetAccountInfo to build a FacebookAccountInfo and copies the token
' onto it. The account object's request methods then use that AccesToken, so Connect must run
' before they are used through Account. Most reads return an empty object instead of failing when
' no text comes back, and the posting methods catch and drop exceptions. Asynchronous image
' uploads forward WebClient progress and completion as the account object's own events.
Imports System.Collections.Generic
Imports System.Text
Imports System.Net
Imports Quavevo.ZyclonH.Facebook.DataModel
Namespace Facebook
''' <summary>
''' Per-account state that FacebookClient.GetAccountInfo fills in, plus request methods. Every
''' request-building method except GetImmages appends AccesToken, so it must be set first.
''' </summary>
Public Class FacebookAccountInfo
    Property Friends As FacebookFriendsObject
    ''' <summary>
    ''' Holds a picture URL rather than downloaded data, and only the two-argument GetAccountInfo
    ''' sets it.
    ''' </summary>
    Property ImageInfo As String
    Property Albums As FacebookAlbumObject
    ''' <summary>
    ''' Filled from the account's photos listing, and stays Nothing if that download returned no
    ''' text.
    ''' </summary>
    Property Immages As FacebookPhotosObject
    Property Wall As FacebookWallObject
    Property AccesToken As String
    Property AccountData As FacebookAccount
    ''' <summary>
    ''' Sends a form-encoded body with the escaped message and the token to the feed endpoint. Any
    ''' exception from the upload is caught and dropped, so the method returns the same way whether
    ''' or not the post went through.
    ''' </summary>
    Sub PostText(Value As String)
        Dim link As String = My.Settings.GraphBaseAddress & "/me/feed"
        Dim web As New WebClient
        ' This is a process-wide ServicePointManager setting. It turns off the Expect:
        ' 100-continue handshake for this request and for every later request in the process, not
        ' just for this client.
        ServicePointManager.Expect100Continue = False
        Dim postData As Byte() = Encoding.UTF8.GetBytes("message=" & Uri.EscapeDataString(Value) & "&access_token=" & AccesToken)
        Dim resp As Byte()
        Try
            resp = web.UploadData(link, postData)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Downloads the pages list on every read, with no caching. A null or empty response gives an
    ''' empty Pages object instead of Nothing.
    ''' </summary>
    ReadOnly Property Accounts As PageAdministration.DataModell.Pages
        Get
            Dim ShitLink As String = String.Format(My.Settings.GraphBaseAddress & "/me/accounts?access_token={0}", AccesToken)
            Dim DataString As String = QuavevoToolset.DownloadWebpage(ShitLink, False)
            ' In VB, comparing a string with Nothing treats null and an empty string alike, so
            ' both go to the else branch.
            If DataString <> Nothing Then
                Dim RetData As PageAdministration.DataModell.Pages = WebHelperModule.UnserializeObject(Of PageAdministration.DataModell.Pages)(DataString)
                Return RetData
            Else
                Return New PageAdministration.DataModell.Pages
            End If
        End Get
    End Property
    ''' <summary>
    ''' Lists tagged places for user, or for the current account ("me") when user is Nothing or
    ''' empty.
    ''' </summary>
    Function GetPlacees(Optional user As String = Nothing, Optional cursor As String = "me") As PlacesDataArray
        Dim link As String
        If user = Nothing Then
            link = String.Format(My.Settings.GraphBaseAddress & "/{0}/tagged_places?access_token={1}", "me", AccesToken)
        Else
            link = String.Format(My.Settings.GraphBaseAddress & "/{0}/tagged_places?access_token={1}", user, AccesToken)
        End If

        Dim linkdata As String = QuavevoToolset.DownloadWebpage(link, False)
        If linkdata <> Nothing Then
            Dim names As PlacesDataArray = WebHelperModule.UnserializeObject(Of PlacesDataArray)(linkdata)
            Return names
        Else
            Return New PlacesDataArray
        End If

    End Function
    ''' <summary>
    ''' Searches places with the escaped query text. Any exception thrown while downloading or
    ''' deserializing is turned into an empty FacebookDataArray.
    ''' </summary>
    Function SerachPlaces(Query As String) As FacebookDataArray
        Try

            Dim Link As String = String.Format(My.Settings.GraphBaseAddress & "/search?q={0}&type=place&access_token={1}", Uri.EscapeDataString(Query), AccesToken)
            Dim GraData As String = QuavevoToolset.DownloadWebpage(Link, False)
            Dim ReturnValue As FacebookDataArray = WebHelperModule.UnserializeObject(Of FacebookDataArray)(GraData)
            Return ReturnValue
        Catch ex As Exception
            Return New FacebookDataArray
        End Try

    End Function
    ''' <summary>
    ''' Runs the same search, but the after parameter asks for the page that follows the given
    ''' paging cursor.
    ''' </summary>
    Function SerachPlaces(Query As String, Cursor As String) As FacebookDataArray
        Try

            Dim Link As String = String.Format(My.Settings.GraphBaseAddress & "/search?q={0}&type=place&access_token={1}&after={2}", Uri.EscapeDataString(Query), AccesToken, Cursor)
            Dim GraData As String = QuavevoToolset.DownloadWebpage(Link, False)
            Dim ReturnValue As FacebookDataArray = WebHelperModule.UnserializeObject(Of FacebookDataArray)(GraData)
            Return ReturnValue
        Catch ex As Exception
            Return New FacebookDataArray
        End Try

    End Function

    ''' <summary>
    ''' Fetches a single object by its ID. On any exception the caller gets a new FacebookPlace
    ''' rather than Nothing.
    ''' </summary>
    Function GetPlace(PlaceID As String) As FacebookPlace
        Try

            Dim Link As String = String.Format(My.Settings.GraphBaseAddress & "/{0}?access_token={1}", PlaceID, AccesToken)
            Dim GraData As String = QuavevoToolset.DownloadWebpage(Link, False)
            Dim ReturnValue As FacebookPlace = WebHelperModule.UnserializeObject(Of FacebookPlace)(GraData)
            Return ReturnValue
        Catch ex As Exception
            Return New FacebookPlace
        End Try
    End Function
    ''' <summary>
    ''' Uses only the first result page of SerachPlaces, then makes one extra GetPlace request per
    ''' hit, so 25 hits cost 26 requests. A failed GetPlace adds an empty FacebookPlace instead of
    ''' stopping the loop.
    ''' </summary>
    Function QueryPlaces(Query As String) As List(Of FacebookPlace)
        Dim ReturnList As New List(Of FacebookPlace)
        For Each Place As FacebookObject In SerachPlaces(Query).data
            ReturnList.Add(GetPlace(Place.id))
        Next
        Return ReturnList
    End Function

    ''' <summary>
    ''' Works like PostText(Value) but adds a place ID field. The response is decoded as UTF-8 but
    ''' not returned.
    ''' </summary>
    Sub PostText(Value As String, Place As String)
        Dim link As String = My.Settings.GraphBaseAddress & "/me/feed"
        Dim web As New WebClient
        ServicePointManager.Expect100Continue = False
        Dim postData As Byte() = Encoding.UTF8.GetBytes("message=" & Uri.EscapeDataString(Value) & "&place=" & Place & "&access_token=" & AccesToken)
        Dim resp As Byte()
        Dim RespString As String
        Try
            resp = web.UploadData(link, postData)
            RespString = Encoding.UTF8.GetString(resp)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Blocking multipart POST of the file to the photos endpoint: the calling thread waits until
    ''' the upload ends, and exceptions are discarded.
    ''' </summary>
    Sub PostImageThreadSync(ImmagePath As String)
        Dim Arguments As String = ""
        Dim Link As String = My.Settings.GraphBaseAddress & "/me/photos"
        Dim myClient As New WebClient
        ServicePointManager.Expect100Continue = False
        Arguments = "?access_token=" & AccesToken
        Try
            myClient.UploadFile(New Uri(Link & Arguments), "POST", ImmagePath)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Starts an asynchronous upload and returns at once, with progress and outcome arriving
    ''' through FacebookUploadProgessChange and FacebookUploadFertig. Transfer errors show up in the
    ''' completion args' Error property, so the Try only catches failures to start, such as a bad
    ''' URI.
    ''' </summary>
    Sub PostImage(ImmagePath As String)
        Dim Arguments As String = ""
        Dim Link As String = My.Settings.GraphBaseAddress & "/me/photos"
        Dim myClient As New WebClient
        ServicePointManager.Expect100Continue = False
        Arguments = "?access_token=" & AccesToken
        ' The handlers are attached before UploadFileAsync starts so that early progress or a fast
        ' completion is not missed.
        AddHandler myClient.UploadProgressChanged, AddressOf Me.UploadProgessChange
        AddHandler myClient.UploadFileCompleted, AddressOf Me.UploadFertig
        Try
            myClient.UploadFileAsync(New Uri(Link & Arguments), "POST", ImmagePath)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The caption goes URL-escaped in the query string next to the token, while the file goes in
    ''' the request body.
    ''' </summary>
    Sub PostImage(ImmagePath As String, MessageText As String)
        Dim Arguments As String = ""
        Dim Link As String = My.Settings.GraphBaseAddress & "/me/photos"
        Dim myClient As New WebClient
        ServicePointManager.Expect100Continue = False
        Arguments = "?message=" & Uri.EscapeDataString(MessageText) & "&access_token=" & AccesToken
        AddHandler myClient.UploadProgressChanged, AddressOf Me.UploadProgessChange
        AddHandler myClient.UploadFileCompleted, AddressOf Me.UploadFertig
        Try
            myClient.UploadFileAsync(New Uri(Link & Arguments), "POST", ImmagePath)
        Catch ex As Exception

        End Try
    End Sub


    Event FacebookUploadProgessChange(sender As Object, e As System.Net.UploadProgressChangedEventArgs)
    ''' <summary>
    ''' Re-raises the WebClient event with this account object as sender, so subscribers see the
    ''' account instead of the per-call WebClient.
    ''' </summary>
    Protected Sub UploadProgessChange(sender As Object, e As System.Net.UploadProgressChangedEventArgs)
        RaiseEvent FacebookUploadProgessChange(Me, e)
    End Sub
    Event FacebookUploadFertig(sender As Object, e As System.Net.UploadFileCompletedEventArgs)
    Protected Sub UploadFertig(sender As Object, e As System.Net.UploadFileCompletedEventArgs)
        RaiseEvent FacebookUploadFertig(Me, e)
    End Sub
    Sub PlaceWallObject(Value As FacebookWallEntryObject)

    End Sub
    ''' <summary>
    ''' Downloads LinkPointer exactly as given, with no token appended. Unlike most readers here, it
    ''' returns Nothing on an empty response.
    ''' </summary>
    Function GetImmages(LinkPointer As String) As FacebookPhotosObject
        Dim DataString As String = QuavevoToolset.DownloadWebpage(LinkPointer, False)
        If DataString <> Nothing Then
            Dim RetData As FacebookPhotosObject = WebHelperModule.UnserializeObject(Of FacebookPhotosObject)(DataString)
            Return RetData
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Reads posts in a 24-hour window starting at ToDate. For a midnight whose Unix time is T,
    ''' since is T and until is T + 86400. Timestamps are UInt32 seconds, and a fixed limit caps how
    ''' many posts come back.
    ''' </summary>
    Function NavigateToDate(ToDate As DateTime) As FacebookWallObject
        Dim FromTimestamp As UInt32 = QuavevoToolset.ConvertDateToUnixTimestamp(ToDate)
        Dim UntilTimestamp As UInt32 = QuavevoToolset.ConvertDateToUnixTimestamp(ToDate.AddHours(24))
        Dim ShitLink As String = String.Format(My.Settings.GraphBaseAddress & "/{0}/posts?access_token={1}&since={2}&until={3}&limit={4}", "me", AccesToken, FromTimestamp, UntilTimestamp, 1994)
        Dim DataString As String = QuavevoToolset.DownloadWebpage(ShitLink, False)
        If DataString.Length > 0 Then
            Dim RetData As FacebookWallObject = WebHelperModule.UnserializeObject(Of FacebookWallObject)(DataString)
            Return RetData
        Else
            Return New FacebookWallObject
        End If

    End Function
End Class
''' <summary>
''' Holds the token and the target account name, and builds the FacebookAccountInfo that later calls
''' work through.
''' </summary>
Public Class FacebookClient
    Property Account As FacebookAccountInfo
    Property AccesToken As String
    Property AccountConnectionInfo As String
    ''' <summary>
    ''' Each client has one debugger, and both DebugAccessToken overloads delegate to it.
    ''' </summary>
    Protected AccessTokenDebugger As New Quavevo.ZyclonH.Facebook.Diagnostics.AccessTokenDebugger
    ''' <summary>
    ''' Uses the stored AccountConnectionInfo and AccesToken, so both properties must be set before
    ''' this call.
    ''' </summary>
    Sub Connect()
        Connect(AccountConnectionInfo, AccesToken)
    End Sub
    ''' <summary>
    ''' Goes through the one-argument GetAccountInfo, so Account.ImageInfo stays Nothing on this
    ''' path.
    ''' </summary>
    Sub Connect(Account As String)
        ' This uses the client's AccesToken for the requests and copies it onto Account.
        Me.Account = GetAccountInfo(Account)
        Me.Account.AccesToken = AccesToken
    End Sub
    ''' <summary>
    ''' The AccesToken parameter shadows the property, so the client's stored token is left
    ''' unchanged and only the new Account object receives it.
    ''' </summary>
    Sub Connect(Account As String, AccesToken As String)
        Me.Account = GetAccountInfo(Account, AccesToken)
        Me.Account.AccesToken = AccesToken
    End Sub
    ''' <summary>
    ''' Checks the token stored on the client, not the one on Account. The two differ after a
    ''' two-argument Connect with another token.
    ''' </summary>
    Public Function DebugAccessToken() As Quavevo.ZyclonH.Facebook.DataModel.DisgonticDataObjects.AccessTokenDebugerPage
        Return AccessTokenDebugger.DebugAccessToken(Me.AccesToken)
    End Function
    ''' <summary>
    ''' Überprüft den Zugangschlüssel und liefert die DebugInfos darüber
    ''' </summary>
    ''' <param name="AccessToken">Der Zugangschlüssel</param>
    ''' <returns>Gibt die Überprüfungsdaten des Zugangsschlüssels preis</returns>
    Public Function DebugAccessToken(ByVal AccessToken As String) As Quavevo.ZyclonH.Facebook.DataModel.DisgonticDataObjects.AccessTokenDebugerPage
        Return AccessTokenDebugger.DebugAccessToken(AccessToken)
    End Function
    ''' <summary>
    ''' Makes four downloads in a fixed order: profile, albums, photos, posts. Each fills its
    ''' property only when non-empty text comes back, so an account with some failed reads still
    ''' yields an object with those parts left Nothing. The client's stored token is used for all
    ''' four.
    ''' </summary>
    Function GetAccountInfo(Account As String) As FacebookAccountInfo
        Dim ReturnValue As New FacebookAccountInfo
        Dim AlbumLink As String
        '################## AccountInfos abrufen
        Dim AccountGetData As String
        Dim WallGetData As String
        Dim PictureGetData As String
        AccountGetData = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "?access_token=" & AccesToken, False)

        If AccountGetData <> Nothing Then
            Dim AccountData As FacebookAccount = WebHelperModule.UnserializeObject(Of FacebookAccount)(AccountGetData)
            ReturnValue.AccountData = AccountData
        Else
            'Kan nich auf die Datail zugreifen bzw. die Datei existiert nicht? da stimmt wohl etwas nicht :(
        End If
        '################## End of AccountData
        '################## AlbumData

        AlbumLink = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "albums?access_token=" & AccesToken, False)

        If AlbumLink <> Nothing Then
            Dim DeseralizeString As FacebookAlbumObject = WebHelperModule.UnserializeObject(Of FacebookAlbumObject)(AlbumLink)
            ReturnValue.Albums = DeseralizeString
        Else
        End If
        PictureGetData = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "photos/?access_token=" & AccesToken, False)

        If PictureGetData <> Nothing Then
            Dim PictureData As FacebookPhotosObject = WebHelperModule.UnserializeObject(Of FacebookPhotosObject)(PictureGetData)
            ReturnValue.Immages = PictureData
        Else
            'Kan nich auf die Datail zugreifen bzw. die Datei existiert nicht? da stimmt wohl etwas nicht :(
        End If
        WallGetData = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "posts/?access_token=" & AccesToken, False)

        If WallGetData <> Nothing Then
            Dim PictureData As FacebookWallObject = WebHelperModule.UnserializeObject(Of FacebookWallObject)(WallGetData)
            ReturnValue.Wall = PictureData
        Else
            'Kan nich auf die Datail zugreifen bzw. die Datei existiert nicht? da stimmt wohl etwas nicht :(
        End If

        Return ReturnValue
    End Function
    ''' <summary>
    ''' Runs the same sequence as GetAccountInfo(Account) but with the given token, and it also sets
    ''' ImageInfo.
    ''' </summary>
    Function GetAccountInfo(Account As String, AccesToken As String) As FacebookAccountInfo
        Dim ReturnValue As New FacebookAccountInfo
        Dim AlbumLink As String
        '################## AccountInfos abrufen
        Dim AccountGetData As String
        Dim WallGetData As String
        Dim PictureGetData As String
        AccountGetData = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "?access_token=" & AccesToken, False)

        If AccountGetData <> Nothing Then
            Dim AccountData As FacebookAccount = WebHelperModule.UnserializeObject(Of FacebookAccount)(AccountGetData)
            ReturnValue.AccountData = AccountData
        Else
            'Kan nich auf die Datail zugreifen bzw. die Datei existiert nicht? da stimmt wohl etwas nicht :(
        End If
        '################## End of AccountData
        '################## AlbumData

        AlbumLink = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "albums?access_token=" & AccesToken, False)

        If AlbumLink <> Nothing Then
            Dim DeseralizeString As FacebookAlbumObject = WebHelperModule.UnserializeObject(Of FacebookAlbumObject)(AlbumLink)
            ReturnValue.Albums = DeseralizeString
        Else
        End If
        PictureGetData = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "photos/?access_token=" & AccesToken, False)

        If PictureGetData <> Nothing Then
            Dim PictureData As FacebookPhotosObject = WebHelperModule.UnserializeObject(Of FacebookPhotosObject)(PictureGetData)
            ReturnValue.Immages = PictureData
        Else
            'Kan nich auf die Datail zugreifen bzw. die Datei existiert nicht? da stimmt wohl etwas nicht :(
        End If
        WallGetData = QuavevoToolset.DownloadWebpage(My.Settings.GraphBaseAddress & "/" & Account & "/" & "posts/?access_token=" & AccesToken, False)

        If WallGetData <> Nothing Then
            Dim PictureData As FacebookWallObject = WebHelperModule.UnserializeObject(Of FacebookWallObject)(WallGetData)
            ReturnValue.Wall = PictureData
        Else
            'Kan nich auf die Datail zugreifen bzw. die Datei existiert nicht? da stimmt wohl etwas nicht :(
        End If

        ' Stores a link to a 2000x2000 picture of the token's own user ("me"), not of Account.
        ' Nothing is downloaded here.
        ReturnValue.ImageInfo = My.Settings.GraphBaseAddress & "/me/picture?width=2000&height=2000&access_token=" & AccesToken
        Return ReturnValue
    End Function
End Class
End Namespace
