Option Explicit On 
Option Strict On

Imports System.Threading
Imports System.Security.Principal
Imports Quavevo.DTO


''' <summary>
''' Every call below catches its exceptions and returns a fallback: an empty list, an empty DTO,
''' Nothing or False. Callers therefore cannot tell a failure from an empty result.
''' </summary>
Public Class ValrebexQuavevoAPI
    Public Delegate Sub LoginStatusChangedEventHandler(sender As Object, e As LoginStatusEventArgs)
    Public Event LoginStatusChanged As LoginStatusChangedEventHandler
    Private ReadOnly _connector As APIClient

    Public Sub New()
        ' Client-Instanz erzeugen
        _connector = New APIClient()
    End Sub

    ''' <summary>
    ''' Holt alle Nodes des beim BeldatixFranme eingeloggten Users.
    ''' Der BeldatixFrame ist die Arbeitsumgebung des users aka Miteren.
    ''' </summary>
    ''' <returns></returns>
    Public Function GetNodes() As IEnumerable(Of DTO.NodeDto)
        Try
            ' Die API liefert ein PagedResult zurück
            Dim result = _connector.GetRequest(Of DTO.PagedResult(Of DTO.NodeDto))("grid/nodes")

            If result IsNot Nothing AndAlso result.Items IsNot Nothing Then
                Return result.Items
            End If
        Catch ex As Exception
        End Try

        ' Rückgabe einer leeren Liste bei Fehler, um Null-Reference-Exceptions zu vermeiden
        Return New List(Of DTO.NodeDto)()
    End Function

    ''' <summary>
    ''' Holt den angeforderten Node des beim BeldatixFranme eingeloggten Users.
    ''' Ein Node ist die mit der Matrix assozierte Repräsentanz des zugehörigen
    ''' StudentUsers aka Miteren aka Spieler aka BeldatixFrame.
    ''' </summary>
    ''' <param name="HallAdress"></param>
    ''' <returns></returns>
    Public Function GetNodes(HallAdress As Guid) As DTO.NodeDto
        ' On failure this returns an empty NodeDto, not Nothing. Callers detect that case by its
        ' empty NodeName.
        Try
            Return _connector.GetRequest(Of DTO.NodeDto)(String.Format("{0}{1}", "grid/nodes/", HallAdress.ToString))
        Catch ex As Exception
        End Try

        ' Rückgabe eines leeren Nodes bei Fehler, um Null-Reference-Exceptions zu vermeiden
        Return New DTO.NodeDto()
    End Function

    Public Function GetDolphins() As IEnumerable(Of DTO.PlushDolphinDto)
        Try
            ' Die API liefert ein PagedResult zurück
            Dim result = _connector.GetRequest(Of DTO.PagedResult(Of DTO.PlushDolphinDto))("dolphins")

            If result IsNot Nothing AndAlso result.Items IsNot Nothing Then
                Return result.Items
            End If
        Catch ex As Exception
        End Try

        ' Rückgabe einer leeren Liste bei Fehler, um Null-Reference-Exceptions zu vermeiden
        Return New List(Of DTO.PlushDolphinDto)()
    End Function

    Public Function GetDolphin(dolphinEntity As Guid) As DTO.PlushDolphinDto
        Try
            Dim resourceUri As String = String.Format("dolphins/{0}", dolphinEntity.ToString())
            Dim result = _connector.GetRequest(Of DTO.PlushDolphinDto)(resourceUri)

            Return result
        Catch ex As Exception
            ' Unlike GetNodes(Guid), this returns Nothing on failure.
            Return Nothing
        End Try
    End Function

    Public Function Login(username As String, password As String) As Boolean
        Dim Xauth As New DTO.LoginRequest With {
            .Username = username, .Password = password
            }
        ' Wir übergeben verdeckte Argumente an die überladene Funktion:
        Return Me.Login(Xauth)
    End Function

    Public Function Login(Xauth As DTO.LoginRequest) As Boolean
        Try
            Dim response = _connector.PostRequest(Of DTO.LoginRequest, DTO.XauthResponse)("xauth/login", Xauth)

            ' A missing response or an empty token returns False without raising
            ' LoginStatusChanged. Only an exception raises it with False.
            If response IsNot Nothing AndAlso Not String.IsNullOrEmpty(response.AccessToken) Then
                Dim claims = Utility.UnserializeStructObject(Of JwtClaims)(GetJwtPayload(response.AccessToken))
                Dim identity As New QuavevoIdentity(claims, response.AccessToken)
                Dim principal As New QuavevoPrincipal(identity)
                ' SetThreadPrincipal may set the default principal only once per AppDomain; a
                ' later login keeps the first default and replaces the thread's principal.
                Thread.CurrentPrincipal = principal
                Try
                    AppDomain.CurrentDomain.SetThreadPrincipal(principal)
                Catch ex As Security.Policy.PolicyException
                End Try
                ' Session decodes the token that was just stored, so Username comes from its
                ' unique_name claim.
                RaiseEvent LoginStatusChanged(Me, New LoginStatusEventArgs(True, Session.Username))
                Return True
            End If
        Catch ex As Exception
            RaiseEvent LoginStatusChanged(Me, New LoginStatusEventArgs(False, String.Empty))
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Jwt-Token sind so konzeptiert das die eine Binary-Data mit URL-Safe Client-MimeTypen b4.teXXt erzeugt werden.
    ''' Wird dieser Token in eine Uri übertragen, muss entßrechend der Standart eingehalten werden. Hierbei sind Separatoren
    ''' kritisch da sie bei manchen Codings benötigt werden und bei anderen nicht. Die URI verwendet "." für unterschiedliche
    ''' Zwecke, weshalb sich gegebenenfals hinter dem letzten "." noch ein oder zwei "=" befinden, erefordern die Dekodierung
    ''' </summary>
    ''' <param name="token"></param>
    ''' <returns></returns>
    Private Function GetJwtPayload(token As String) As String
        Try
            ' Die JWT ist Base64Url kodiert. JWT-Token hat 3 Teile: Header, Payload, Signatur
            Dim parts As String() = token.Split("."c)
            ' A token with no dot yields "{}", which deserializes to claims with every field
            ' unset.
            If parts.Length < 2 Then
                Return "{}"
            End If

            Dim payload As String = parts(1)

            ' Base64Url -> Base64 Standard konvertieren inkl. Padding
            payload = payload.Replace("-"c, "+"c).Replace("_"c, "/"c)
            ' Example: a payload of length 22 gives 22 Mod 4 = 2, so two "=" are appended to make
            ' 24. A remainder of 1 gets three "=", which FromBase64String rejects, and the Catch
            ' below handles that.
            Dim padding As Integer = (payload.Length Mod 4)
            If padding > 0 Then
                payload += New [String]("="c, (4 - padding))
            End If

            ' Dekodiere die Base64-Daten zu Bytes und dann in den regulären UTF8-String umwandeln
            Dim jsonBytes As Byte() = Convert.FromBase64String(payload)
            Dim decodedJson As String = System.Text.Encoding.UTF8.GetString(jsonBytes)

            Return decodedJson
        Catch ex As Exception
            ' Decoding errors come back as JSON text rather than an exception. This text matches
            ' no claim names, so the claims stay unset.
            Return "{ ""error"": ""Dekodierung fehlgeschlagen"" }"
        End Try
    End Function

    ''' <summary>
    ''' Sobald der Token noch nicht abgelaufen ist, erlaubt der Zugriff auf dessen
    ''' Claims. Werte fehlen oder das Token hat dfas Ablaufdatum erresicht ist
    ''' der Identity des Principal auf Nothing, wodurch der Zugriff auf die Session
    ''' kontrolliert werden kann, ohne das Ausnahmwefehler berücksichtigt werden
    ''' müssen.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Session As JwtClaims
        Get
            ' Nothing is returned only when no QuavevoPrincipal with a QuavevoIdentity is set.
            ' The claims are decoded again from the token on every read.
            If TypeOf Thread.CurrentPrincipal Is QuavevoPrincipal Then
                Dim principal As QuavevoPrincipal = CType(Thread.CurrentPrincipal, QuavevoPrincipal)
                If TypeOf principal.Identity Is QuavevoIdentity Then
                    Dim identity As QuavevoIdentity = CType(principal.Identity, QuavevoIdentity)
                    Return Utility.UnserializeStructObject(Of JwtClaims)(GetJwtPayload(identity.Token))
                End If
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Holt die Relationen der Nodes eines beim BeldatixFranme eingeloggten Users aber es liefert die Relationen ohne
    ''' detailierteten informationen über die Entities, welche entweder Nodes oder WrappedItems in der Matrix sind.
    ''' Dadurch sind inbesondere die WrappedItems innerhalb der Nodes weder als Entities noch als IItemUid in der
    ''' Liste der EdgeDto enthalten. Hierzu mussen in den Nodes die verschachtelten WrappedItems direkt angefragt
    ''' werden, damit "alle" Dalrotec-Relationen angezeigt werden.
    ''' Sobald die Nodes noch nicht eingelesen worden sind, wird dies direkt getan, dennoch sämtliche Relationen erst
    ''' erzeugt werden können, wenn die referenzierten Nodes und WrappedItems als Elemente vorliegen.
    ''' </summary>
    ''' <returns></returns>
    Public Function GetEdges() As IEnumerable(Of DTO.EdgeDto)
        Try
            Dim result = _connector.GetRequest(Of DTO.PagedResult(Of DTO.EdgeDto))("grid/nodes/edges")

            If result IsNot Nothing AndAlso result.Items IsNot Nothing Then
                Return result.Items
            End If
        Catch ex As Exception
        End Try

        Return New List(Of DTO.EdgeDto)
    End Function

    Public Function GetNodeConnections(hallAdress As Guid) As IEnumerable(Of DTO.DalrotecConnectionDto)
        Try
            ' Konstruktion der Uri
            Dim resourceUri As String = String.Format("grid/nodes/{0}/connections", hallAdress.ToString())
            Dim result = _connector.GetRequest(Of DTO.PagedResult(Of DTO.DalrotecConnectionDto))(resourceUri)

            If result IsNot Nothing AndAlso result.Items IsNot Nothing Then
                Return result.Items
            End If
        Catch ex As Exception
        End Try

        Return New List(Of DTO.DalrotecConnectionDto)
    End Function

    Public Function SaveConnection(hallAdress As Guid, connection As DTO.DalrotecConnectionDto) As DTO.DalrotecConnectionDto
        Try
            ' Konstruktion der Uri
            Dim resourceUri As String = String.Format("grid/nodes/{0}/connections", hallAdress.ToString())
            Dim result = _connector.PostRequest(Of DTO.DalrotecConnectionDto, DTO.DalrotecConnectionDto)(resourceUri, connection)

            Return result
        Catch ex As Exception
            ' Nothing here covers both a failed request and an empty response.
            Return Nothing
        End Try
    End Function

    Public Function GetNodeApplications(hallAdress As Guid) As IEnumerable(Of DTO.DalrotecApplicationDto)
        Try
            ' Konstruktion der Uri
            Dim resourceUri As String = String.Format("grid/nodes/{0}/applications", hallAdress.ToString())
            Dim result = _connector.GetRequest(Of DTO.PagedResult(Of DTO.DalrotecApplicationDto))(resourceUri)

            If result IsNot Nothing AndAlso result.Items IsNot Nothing Then
                Return result.Items
            End If
        Catch ex As Exception
        End Try

        Return New List(Of DTO.DalrotecApplicationDto)
    End Function

    Public Function SaveApplication(hallAdress As Guid, app As DTO.DalrotecApplicationDto) As DTO.DalrotecApplicationDto
        Try
            ' Konstruktion der Uri
            Dim resourceUri As String = String.Format("grid/nodes/{0}/applications", hallAdress.ToString())
            Dim result = _connector.PostRequest(Of DTO.DalrotecApplicationDto, DTO.DalrotecApplicationDto)(resourceUri, app)

            Return result
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function CommitBulkMatrix(pkg As MatrixCommitDto) As Boolean
        Try

            Dim result = _connector.PostRequest(Of MatrixCommitDto, Object)("grid/nodes/bulk-sync", pkg)
            ' Any non-null response counts as accepted. The content of the response is not
            ' inspected.
            Return (result IsNot Nothing)
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
