' An HTTP module that adds CORS headers only for origins whose host equals a configured base
' domain or is a subdomain of it. On BeginRequest it checks the Origin header, records an accepted
' origin in HttpContext.Items, and answers OPTIONS preflights itself with 204 or 403.
' PreSendRequestHeaders then writes the configured headers onto any response whose request carried
' an accepted origin. All settings are read from appSettings once, when the type initializes, and
' fall back to built-in defaults when a key is missing or empty, or, for the two switches,
' unparsable.
Imports System.Configuration
Imports System.Web

Namespace BeldatixFrame.Security
Public Class QuavevoCorsModule
    Implements IHttpModule

    ' =========================================================
    ' ENV-abhängige Defaults, überschreibbar via appSettings
    ' =========================================================

    Private Shared ReadOnly AllowedMethods As String =
    GetSetting("Quavevo.Cors.AllowedMethods", "GET,POST,PUT,PATCH,DELETE,OPTIONS,HEAD")

    ''' <summary>
    ''' These shared fields are filled once per AppDomain, in declaration order, so later changes to
    ''' the settings are not seen by a running instance.
    ''' </summary>
    Private Shared ReadOnly AllowedHeaders As String =
    GetSetting("Quavevo.Cors.AllowedHeaders", "Content-Type,Authorization,X-Requested-With")

    Private Shared ReadOnly MaxAgeSeconds As String =
    GetSetting("Quavevo.Cors.MaxAgeSeconds", "86400")

    Private Shared ReadOnly AllowHttpsOnly As Boolean =
    GetBoolSetting("Quavevo.Cors.AllowHttpsOnly", True)

    Private Shared ReadOnly AllowCredentials As Boolean =
    GetBoolSetting("Quavevo.Cors.AllowCredentials", True)

    ' Quavevo-Open Network: diskrete Base over appSettings
    Private Shared ReadOnly AllowedBaseDomains As HashSet(Of String) =
    LoadAllowedDomains()

    ' =========================================================
    ' IHttpModule
    ' =========================================================

    Public Sub Init(app As HttpApplication) Implements IHttpModule.Init
        ' BeginRequest only decides and records the outcome. The headers themselves are written
        ' just before sending, so they land on whatever response the pipeline produced.
        AddHandler app.BeginRequest, AddressOf OnBeginRequest
        AddHandler app.PreSendRequestHeaders, AddressOf OnPreSendRequestHeaders
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
        ' nichts zu tun
    End Sub

    ' =========================================================
    ' Request-Level Handling (CORS)
    ' =========================================================

    Private Sub OnBeginRequest(sender As Object, e As EventArgs)
        ' Nothing is done when there is no current request context.
        Dim ctx As HttpContext = HttpContext.Current
        If ctx Is Nothing Then Exit Sub

        Dim origin As String = ctx.Request.Headers("Origin")

        ' Kein Origin-Header: keine CORS-Verarbeitung nötig
        If String.IsNullOrEmpty(origin) Then Exit Sub

        ' Origin auf Mitgliedschaft im Quavevo-Open-Netzwerk prüfen
        If IsAllowedOrigin(origin) Then
            ' Origin im HttpContext auf Bag legen (generalisiert via Items)
            ctx.Items("Quavevo.Cors.AllowedOrigin") = origin
        End If

        ' Preflight-Handling: OPTIONS
        If String.Equals(ctx.Request.HttpMethod, "OPTIONS", StringComparison.OrdinalIgnoreCase) Then
            ' Preflights end here: an accepted origin gets headers and 204, a rejected one gets
            ' 403, and an OPTIONS request with no Origin header is never reached and passes on.
            ' Non-preflight requests from rejected origins continue normally, just without CORS
            ' headers.
            If ctx.Items("Quavevo.Cors.AllowedOrigin") IsNot Nothing Then
                ' Für erlaubte Origins CORS-Header setzen
                ApplyCorsHeaders(ctx)

                ' Preflight-Antwort: kein Body, Status 204 No Content
                ctx.Response.StatusCode = 204
                ' Response.End stops the rest of the pipeline. PreSendRequestHeaders still applies
                ' the headers again, but assigning a header replaces its value, so nothing is
                ' duplicated.
                ctx.Response.End()
            Else
                ' Nicht-CORS-konforme Origin: 403 Forbidden
                ctx.Response.StatusCode = 403
                ctx.Response.End()
            End If
        End If
    End Sub

    Private Sub OnPreSendRequestHeaders(sender As Object, e As EventArgs)
        Dim ctx As HttpContext = HttpContext.Current
        If ctx Is Nothing Then Exit Sub

        ' Für alle erlaubten Origins CORS-Header anhängen (inkl. Preflight, falls nicht von BeginRequest abgefangen)
        If ctx.Items("Quavevo.Cors.AllowedOrigin") IsNot Nothing Then
            ApplyCorsHeaders(ctx)
        End If
    End Sub

    Private Sub ApplyCorsHeaders(ctx As HttpContext)
        Dim originBoxed = TryCast(ctx.Items("Quavevo.Cors.AllowedOrigin"), String)
        ' Items holds objects, so TryCast turns a non-string entry into Nothing, and it is skipped
        ' like a missing one.
        If String.IsNullOrEmpty(originBoxed) Then Exit Sub

        ' Konkreten Origin zurückgeben (kein Wildcard, wegen Credentials)
        ctx.Response.Headers("Access-Control-Allow-Origin") = originBoxed
        ' Tells caches that the response varies with the Origin header. This assignment replaces
        ' any Vary value set earlier in the pipeline.
        ctx.Response.Headers("Vary") = "Origin"

        ' Erlaubte Methoden / Header
        ctx.Response.Headers("Access-Control-Allow-Methods") = AllowedMethods
        ctx.Response.Headers("Access-Control-Allow-Headers") = AllowedHeaders

        ' Preflight-Caching
        ctx.Response.Headers("Access-Control-Max-Age") = MaxAgeSeconds

        ' Cookies / Auth
        If AllowCredentials Then
            ctx.Response.Headers("Access-Control-Allow-Credentials") = "true"
        End If
    End Sub

    ' =========================================================
    ' Mitgliedschaftslogik: Quavevo-Open-Base-Domain
    ' =========================================================

    Private Function IsAllowedOrigin(origin As String) As Boolean
        Dim originUri As Uri = Nothing
        ' The origin must parse as an absolute URI, so the literal origin "null" is rejected here.
        If Not Uri.TryCreate(origin, UriKind.Absolute, originUri) Then
            Return False
        End If

        ' Scheme einschränken (z. B. HTTPS nur)
        If AllowHttpsOnly AndAlso Not String.Equals(originUri.Scheme, "https", StringComparison.OrdinalIgnoreCase) Then
            Return False
        End If

        ' Only the host is compared and the port plays no part, so any port on an allowed host
        ' passes.
        Dim host As String = If(originUri.Host, String.Empty).ToLowerInvariant()

        ' Überprüfen, ob host eine der erlaubten Base-Domains ist oder eine Subdomain davon
        For Each baseDomain In AllowedBaseDomains
            ' Requires an exact match or a suffix that includes the leading dot. For a base d, a
            ' host x.d passes but xd does not.
            If host.Equals(baseDomain, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If

            ' Subdomain-Check
            If host.EndsWith("." & baseDomain, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next

        Return False
    End Function

    Private Shared Function LoadAllowedDomains() As HashSet(Of String)
        Dim raw As String = GetSetting("Quavevo.Cors.AllowedDomains", "open-network.example")
        ' Accepted separators are semicolon, comma, space and tab, so "a, b c" yields three
        ' entries.
        Dim parts() As String = raw.Split(New Char() {";"c, ","c, " "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)

        ' Entries differing only in case collapse into one. A setting made only of separators
        ' gives an empty set, and then no origin is allowed.
        Dim [set] As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        For Each p As String In parts
            Dim d As String = p.Trim().ToLowerInvariant()
            If d.Length > 0 Then
                [set].Add(d)
            End If
        Next

        Return [set]
    End Function

    ' =========================================================
    ' Konfigurations-Helper
    ' =========================================================

    Private Shared Function GetSetting(key As String, defaultValue As String) As String
        ' An empty value counts as missing, so a key set to an empty string still falls back to
        ' the default.
        Dim value As String = ConfigurationManager.AppSettings(key)
        If String.IsNullOrEmpty(value) Then
            Return defaultValue
        End If
        Return value
    End Function

    Private Shared Function GetBoolSetting(key As String, defaultValue As Boolean) As Boolean
        Dim raw As String = ConfigurationManager.AppSettings(key)
        If String.IsNullOrEmpty(raw) Then
            Return defaultValue
        End If

        Dim result As Boolean = defaultValue
        ' Boolean.TryParse accepts only true or false (any case, surrounding whitespace allowed).
        ' Values like 1 or yes fall back to the default.
        If Boolean.TryParse(raw, result) Then
            Return result
        End If

        Return defaultValue
    End Function
End Class
End Namespace
