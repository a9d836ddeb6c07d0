Imports System.Text.RegularExpressions
Imports System.Runtime.Serialization

Namespace WorldWideWebPublicData

    ''' <summary>
    ''' Klassen für die URL Abfrage
    ''' </summary>
    Public Class YouTubeChecker
        ''' <summary>
        ''' Optional scheme and www, then either youtube.com/watch with v= after any other
        ''' parameters, or youtu.be/. Group 1 holds the id, so youtu.be/ab-C1 gives ab-C1.
        ''' </summary>
        Public Const YouTubeRegexPattern = "(?:https?://)?(?:www\.)?youtu(?:be\.com/watch\?(?:.*?&(?:amp;)?)?v=|\.be/)([\w\-]+)(?:&(?:amp;)?[\w\?=]*)?"

        Public Shared Function IsYoutTubeURL(Link As String) As Boolean
            ' IsMatch is unanchored, so a link inside longer text also counts.
            Return Text.RegularExpressions.Regex.IsMatch(Link, YouTubeRegexPattern)
        End Function

        ''' <summary>
        ''' Wenn das Ziel gültig ist, hat man auf alle Youtubedaten zugriff!!!
        ''' </summary>
        Public Function CheckYouTubeVideo(VideoLink As String) As YouTubeCheckerResult
            ' Nothing resets the structure, so on any download or parse failure the result has
            ' IsVaild False and ResultData Nothing.
            CheckYouTubeVideo = Nothing
            Try
                CheckYouTubeVideo.ResultData = WebHelperModule.UnserializeObject(Of VaildYouTubeVideoObject)(QuavevoToolset.DownloadWebpage(My.Settings.OEmbedAddress & "?format=json&url=" & Uri.EscapeDataString(VideoLink), False))
                CheckYouTubeVideo.IsVaild = True
            Catch
                CheckYouTubeVideo.IsVaild = False
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Bietet alle Daten an als Rückgabe
    ''' </summary>
    Public Structure YouTubeCheckerResult
        ''' <summary>
        ''' Haupt Daten
        ''' </summary>
        Public Property ResultData As VaildYouTubeVideoObject
        ''' <summary>
        ''' Ob Youtube antwortet hat
        ''' </summary>
        Public Property IsVaild As Boolean
    End Structure


    ''' <summary>
    ''' Die Antwort von Youtube als JSON wird so geprahsed, dass es sich als Programmdaten benutzten lässt
    ''' </summary>
    <DataContract()>
    Public Class VaildYouTubeVideoObject
        ''' <summary>
        ''' Property names must stay equal to the JSON keys of the oEmbed reply; renaming one leaves
        ''' it unfilled unless DataMember gets a Name.
        ''' </summary>
        <DataMember()>
        Public Property author_name As String
        <DataMember()>
        Public Property height As Integer
        <DataMember()>
        Public Property author_url As String
        <DataMember()>
        Public Property thumbnail_url As String
        <DataMember()>
        Public Property html As String
        <DataMember()>
        Public Property thumbnail_width As String
        <DataMember()>
        Public Property type As String
        <DataMember()>
        Public Property provider_name As String
        <DataMember()>
        Public Property title As String
        <DataMember()>
        Public Property thumbnail_height As Integer
        <DataMember()>
        Public Property width As Integer
        <DataMember()>
        Public Property version As Single
        <DataMember()>
        Public Property provider_url As String
    End Class

End Namespace
