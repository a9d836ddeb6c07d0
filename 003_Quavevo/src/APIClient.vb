' Sends JSON requests to the service at the configured base address and turns the replies into
' typed objects. Each GET, POST and PUT call creates its own WebClient, adds a User-Agent built
' from the OS version, adds a Bearer token when the calling thread's principal supplies one, and
' joins the endpoint to the base address. The generic POST and PUT overloads serialize the request
' object and pass the text to the string overloads. Transport failures are rethrown as
' ApplicationException, with the WebException kept as the inner exception.
Imports System.Net
Imports System.Threading
Imports System.Security.Principal
Imports System.IO

Public Class APIClient
    ''' <summary>
    ''' Read once per instance from the application settings, so a later change to the setting does
    ''' not reach a client that already exists.
    ''' </summary>
    Private ReadOnly _baseUrl As String = My.Settings.ApiBaseAddress
    ''' <summary>
    ''' Evaluated on every read against Thread.CurrentPrincipal, so the token follows whichever
    ''' thread makes the request, and a call from a thread whose principal is not set goes out
    ''' without authorization.
    ''' </summary>
    Public ReadOnly Property Token As String
        Get
            ' Any exception, a principal that is not a QuavevoPrincipal, or an identity that
            ' is not a QuavevoIdentity all yield an empty string, which means no
            ' Authorization header is sent.
            Try
                Dim MyprincipalObject = TryCast(Thread.CurrentPrincipal, QuavevoPrincipal)
                If MyprincipalObject IsNot Nothing AndAlso MyprincipalObject.Identity IsNot Nothing Then
                    Dim MyidentityObject = TryCast(MyprincipalObject.Identity, QuavevoIdentity)
                    If MyidentityObject IsNot Nothing Then Return MyidentityObject.Token
                End If
            Catch ex As Exception
            End Try
            Return String.Empty
        End Get
    End Property

    Public Sub New()
        ' This sets a process-wide static, so every constructor call replaces the allowed
        ' protocols for all connections in the application, not only for this client.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
    End Sub

    Public ReadOnly Property UserAgent() As String
        Get
            Dim os As OperatingSystem = Environment.OSVersion
            Dim osVersion As String = $"Windows NT {os.Version.Major}.{os.Version.Minor}"
            Dim arch As String = If(Environment.Is64BitOperatingSystem, "Win64; x64", "Win32; x86")

            Dim appName As String = "QuavevoMatrixAPI"
            Dim appVersion As String = "1.0.0"

            ' Example for OS version 6.1 on a 64-bit OS: "QuavevoMatrix/2.4 (Windows NT 6.1;
            ' Win64; x64) QuavevoMatrixAPI/1.0.0 (Quavevo-Matrix-Client)".
            Return $"QuavevoMatrix/2.4 ({osVersion}; {arch}) {appName}/{appVersion} (Quavevo-Matrix-Client)"
        End Get
    End Property

    Private Function BuildUrl(endpoint As String) As String
        ' Only leading slashes of the endpoint are stripped before one slash is inserted, so a
        ' base "B" with endpoint "//nodes/5" gives "B/nodes/5". The base address is used
        ' unchanged.
        Return String.Format("{0}/{1}", _baseUrl, endpoint.TrimStart("/"c))
    End Function

    Public Function GetRequest(Of T)(endpoint As String) As T
        ' Only WebException is caught below, so other errors, such as a failure while turning the
        ' reply into T, pass up unwrapped.
        Using wc As New WebClient()
            Try
                wc.Encoding = System.Text.Encoding.UTF8
                wc.Headers.Add("Accept", "application/json")
                wc.Headers.Add("User-Agent", Me.UserAgent)
                If Not String.IsNullOrEmpty(Me.Token) Then
                    wc.Headers.Add("Authorization", "Bearer " & Me.Token)
                End If

                Dim result As String = wc.DownloadString(Me.BuildUrl(endpoint))
                Return result.UnserializeStructObject(Of T)
            Catch webEx As WebException
                If webEx.Response IsNot Nothing Then
                    Using ms As New StreamReader(webEx.Response.GetResponseStream())
                        Dim errorResponse As String = ms.ReadToEnd()
                    End Using
                End If
                ' The message text is German, and the original WebException with its status stays
                ' reachable through InnerException.
                Throw New System.ApplicationException($"Request fehlgeschlagen: {webEx.Message}", webEx)
            End Try
        End Using
    End Function

    Public Function PostRequest(Of TRequest, TResponse)(endpoint As String, data As TRequest) As TResponse
        ' The object is turned into text first, so the string overload sends that text unchanged
        ' as the body.
        Dim json As String = data.SerializeObject()
        Return Me.PostRequest(Of TResponse)(endpoint, json)
    End Function

    Public Function PostRequest(Of TResponse)(endpoint As String, data As String) As TResponse
        Using wc As New WebClient()
            Try
                wc.Encoding = System.Text.Encoding.UTF8
                ' Unlike GetRequest, no Accept header is set here, and only the Content-Type
                ' declares JSON.
                wc.Headers.Add("Content-Type", "application/json")
                wc.Headers.Add("User-Agent", Me.UserAgent)
                If Not String.IsNullOrEmpty(Me.Token) Then
                    wc.Headers.Add("Authorization", "Bearer " & Me.Token)
                End If
                Dim result As String = wc.UploadString(Me.BuildUrl(endpoint), "POST", data)
                Return result.UnserializeStructObject(Of TResponse)
            Catch webEx As WebException
                If webEx.Response IsNot Nothing Then
                    Using ms As New StreamReader(webEx.Response.GetResponseStream())
                        Dim errorResponse = ms.ReadToEnd()
                        ' The server's error body is shown in a modal message box before the
                        ' exception is thrown, so the call blocks until the user closes it.
                        MsgBox(errorResponse)
                    End Using
                End If
                Throw New System.ApplicationException($"Request fehlgeschlagen: {webEx.Message}", webEx)
            End Try
        End Using
    End Function

    Public Function PutRequest(Of TRequest, TResponse)(endpoint As String, data As TRequest) As TResponse
        Dim json As String = data.SerializeObject
        Return Me.PutRequest(Of TResponse)(endpoint, json)
    End Function

    Public Function PutRequest(Of TResponse)(endpoint As String, data As String) As TResponse
        Using wc As New WebClient()
            Try
                wc.Encoding = System.Text.Encoding.UTF8
                wc.Headers.Add("Content-Type", "application/json")
                wc.Headers.Add("User-Agent", Me.UserAgent)
                If Not String.IsNullOrEmpty(Me.Token) Then
                    wc.Headers.Add("Authorization", "Bearer " & Me.Token)
                End If
                ' Same flow as the POST overload but with the PUT verb, and here the error body is
                ' not shown to the user.
                Dim result As String = wc.UploadString(Me.BuildUrl(endpoint), "PUT", data)
                Return result.UnserializeStructObject(Of TResponse)
            Catch webEx As WebException
                If webEx.Response IsNot Nothing Then
                    Using ms As New StreamReader(webEx.Response.GetResponseStream())
                        Dim errorResponse As String = ms.ReadToEnd()
                    End Using
                End If
                Throw New System.ApplicationException($"Request fehlgeschlagen: {webEx.Message}", webEx)
            End Try
        End Using
    End Function
End Class
