Imports System.Runtime.Serialization
Imports System.Text
Imports System.Net
Imports Quavevo.ZyclonH.Facebook.DataModel

Namespace Facebook.Magrathea

    <DataContract()> _
    Public Class PageObject
        Inherits FacebookObject
#Region "Graph Properties"
        <DataMember()> _
        Public Property about As String

        <DataMember()> _
        Public Property awards As String

        <DataMember()> _
        Public Property can_post As Boolean

        <DataMember()> _
        Public Property category As String

        <DataMember()> _
        Public Property checkins As UInteger

        <DataMember()> _
        Public Property country_page_likes As UInteger

        <DataMember()> _
        Public Property cover As FacebookWallCoverObject

        <DataMember()> _
        Public Property has_added_app As Boolean

        <DataMember()> _
        Public Property is_community_page As Boolean

        <DataMember()> _
        Public Property is_published As Boolean

        <DataMember()> _
        Public Property new_like_count As UInteger

        <DataMember()> _
        Public Property likes As UInteger

        <DataMember()> _
        Public Property link As String

        <DataMember()> _
        Public Property mission As String

        <DataMember()> _
        Public Property name_with_location_descriptor As String

        <DataMember()> _
        Public Property offer_eligible As Boolean

        <DataMember()> _
        Public Property parking As PageParkingObject

        <DataMember()> _
        Public Property products As String

        <DataMember()> _
        Public Property promotion_eligible As Boolean

        <DataMember()> _
        Public Property talking_about_count As UInteger

        <DataMember()> _
        Public Property unread_message_count As UInteger

        <DataMember()> _
        Public Property unread_notif_count As UInteger

        <DataMember()> _
        Public Property unseen_message_count As UInteger

        <DataMember()> _
        Public Property username As String

        <DataMember()> _
        Public Property website As String

        <DataMember()> _
        Public Property were_here_count As UInteger
#End Region
        ''' <summary>
        ''' Only builds an address on each read and downloads nothing; the token goes into the query
        ''' string unescaped.
        ''' </summary>
        Public ReadOnly Property PageImage As String
            Get
                Return My.Settings.GraphBaseAddress & "/me/picture?type=large&access_token=" & AccessToken
            End Get
        End Property

        ''' <summary>
        ''' Not a DataMember, so deserialization leaves it empty; GetPage fills it in afterwards.
        ''' </summary>
        Public Property AccessToken As String

        ''' <summary>
        ''' Every read starts a fresh download of "/me/conversations" and deserializes it, so cache
        ''' the result if it is needed more than once.
        ''' </summary>
        Public ReadOnly Property Messages As Messages
            Get
                Return UnserializeObject(Of Messages)(DownloadWebpage(My.Settings.GraphBaseAddress & "/me/conversations?access_token=" & AccessToken, False))
            End Get
        End Property

        ''' <summary>
        ''' Returns the deserialized id on success. The id is "jh-fail" if the upload or parsing
        ''' throws. It is "jh-xfail", with no request sent, when can_post is False.
        ''' </summary>
        Public Function PostText(ByVal message As String) As FacebookIDReturn
            If can_post = True Then
                Dim SPath As String
                Dim data() As Byte
                SPath = My.Settings.GraphBaseAddress & "/me/feed"
                Dim uploadClient As New WebClient
                Dim uploadData As Byte()
                ' This is a process-wide ServicePointManager setting, so it also affects later
                ' connections made elsewhere in the program.
                ServicePointManager.Expect100Continue = False
                ' Escaping keeps characters such as & or = inside the message from splitting the
                ' form fields; "a&b" is sent as "a%26b".
                uploadData = Encoding.UTF8.GetBytes("message=" & Uri.EscapeDataString(message) & "&access_token=" & AccessToken)

                Try
                    data = uploadClient.UploadData(SPath, uploadData)

                    ' Decoding as ASCII turns any non-ASCII bytes in the reply into '?' before
                    ' deserialization.
                    Return UnserializeObject(Of FacebookIDReturn)(System.Text.Encoding.ASCII.GetString(data))
                Catch ex As Exception
                    Dim ret As New FacebookIDReturn
                    ret.id = "jh-fail"
                    Return ret
                End Try
            Else
                Dim ret As New FacebookIDReturn
                ret.id = "jh-xfail"
                Return ret
            End If
        End Function

        ''' <summary>
        ''' Same flow and sentinel ids as PostText, with a single link field.
        ''' </summary>
        Public Function PostLink(ByVal Link As String) As FacebookIDReturn
            If can_post = True Then
                Dim SPath As String
                Dim data() As Byte
                SPath = My.Settings.GraphBaseAddress & "/me/feed"
                Dim uploadClient As New WebClient
                Dim uploadData As Byte()
                ServicePointManager.Expect100Continue = False
                uploadData = Encoding.UTF8.GetBytes("link=" & Uri.EscapeDataString(Link) & "&access_token=" & AccessToken)

                Try
                    data = uploadClient.UploadData(SPath, uploadData)

                    Return UnserializeObject(Of FacebookIDReturn)(System.Text.Encoding.ASCII.GetString(data))
                Catch ex As Exception
                    Dim ret As New FacebookIDReturn
                    ret.id = "jh-fail"
                    Return ret
                End Try
            Else
                Dim ret As New FacebookIDReturn
                ret.id = "jh-xfail"
                Return ret
            End If
        End Function

        ''' <summary>
        ''' Link and message are both escaped before the Try, so passing Nothing for either throws
        ''' to the caller instead of returning a sentinel.
        ''' </summary>
        Public Function PostLink(ByVal Link As String, ByVal message As String) As FacebookIDReturn

            If can_post = True Then
                Dim SPath As String
                Dim data() As Byte
                SPath = My.Settings.GraphBaseAddress & "/me/feed"
                Dim uploadClient As New WebClient
                Dim uploadData As Byte()
                ServicePointManager.Expect100Continue = False
                uploadData = Encoding.UTF8.GetBytes("message=" & Uri.EscapeDataString(message) & "&access_token=" & AccessToken & "&link=" & Uri.EscapeDataString(Link))

                Try
                    data = uploadClient.UploadData(SPath, uploadData)

                    Return UnserializeObject(Of FacebookIDReturn)(System.Text.Encoding.ASCII.GetString(data))
                Catch ex As Exception
                    Dim ret As New FacebookIDReturn
                    ret.id = "jh-fail"
                    Return ret
                End Try
            Else
                Dim ret As New FacebookIDReturn
                ret.id = "jh-xfail"
                Return ret
            End If
        End Function
    End Class
End Namespace

Namespace Facebook.PageAdministration.DataModell
    ''' <summary>
    ''' List of administered pages: the "data" member becomes PageCollection, alongside paging.
    ''' </summary>
    <DataContract()> _
    Public Class Pages
        <DataMember(Name:="data")> _
        Public Property PageCollection As Page()

        <DataMember()> _
        Public Property paging As FacebookPagingObject
    End Class

    <DataContract()> _
    Public Class Page
        Inherits FacebookObject
        <DataMember()> _
        Public Property perms As String()

        <DataMember()> _
        Public Property category As String

        <DataMember()> _
        Public Property access_token As String

        <DataMember()> _
        Public Property category_list As FacebookObject()

        ''' <summary>
        ''' Requests "/me" with this entry's own access_token and returns the page built from the
        ''' reply. Any failure returns Nothing, so callers must check the result.
        ''' </summary>
        Public Function GetPage() As Magrathea.PageObject
            Try
                Dim fbPage As Magrathea.PageObject = UnserializeObject(Of Magrathea.PageObject)(DownloadWebpage(String.Format(My.Settings.GraphBaseAddress & "/me/?access_token={0}", access_token), False))
                ' Without this, AccessToken stays empty and PageImage, Messages and the posting
                ' methods would send no token.
                fbPage.AccessToken = access_token
                Return fbPage
            Catch
                Return Nothing
            End Try
        End Function

    End Class
End Namespace
