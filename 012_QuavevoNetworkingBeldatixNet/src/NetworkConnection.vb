Imports System.Net.Sockets
Imports System.IO
Imports System.Threading
Imports Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls
Imports Quavevo.Networking.BeldatixNet.Protocolls
Imports Quavevo.Networking.BeldatixNet.Protocolls.ValrebexQuavevoAdvanceServerices


''' <summary>
''' Runs one TCP client per instance. Hall starts a background reader thread that connects, sends a
''' connection request and then turns each received line into an event.
''' </summary>
Public Class NetworkConnection

    Protected stream As NetworkStream
    Protected streamw As StreamWriter
    Protected streamr As StreamReader
    Protected client As New TcpClient
    ''' <summary>
    ''' The thread is created once with the instance, so Hall can be called only once, because
    ''' starting the same Thread again throws.
    ''' </summary>
    Protected threadh As New Thread(AddressOf Me.HandleConnection)
    ''' <summary>
    ''' Set when the connect attempt fails or after the connection request is sent, which lets Hall
    ''' return in both cases.
    ''' </summary>
    Protected connected As New ManualResetEvent(False)
    Public Property Server As String
    Public Event SivertAlertRecivedt(ValrebexQuavevoAlert As ValrebexQuavevoSivertAlert)
    Public Event ServerOptionsRecived(Options As Main.BeldatixNetOptions)
    Public Event PayloadRecived(connection As NetworkConnection, protocoll As String, payload As String)
    Protected InAutenfification As Boolean = False
    Public Event AuenificationChanged()
    Public Event ServerMessageRecived()
    ''' <summary>
    ''' Server must be set before this call. Events are raised on the background thread, not the
    ''' caller's thread.
    ''' </summary>
    Public Sub Hall()
        threadh.Start()
        connected.WaitOne()
    End Sub

    Protected Sub HandleConnection()

        Try
            ' On a SocketException no streams are created, so SendData, SendPayload and
            ' Autentificate need a connect that succeeded.
            client.Connect(Me.Server, My.MySettings.Default.BeldatixNetPort)
        Catch ex As SocketException
            connected.Set()
            Return
        End Try

        streamr = New StreamReader(client.GetStream())
        streamw = New StreamWriter(client.GetStream())

        Dim Message As New OldXetra.ConnectionRequest
        Message.ApplicationIdentifire = "Valrebex Quavevo / J-Plattform (Silion 1.0) {Sample - Builder) on Windows"
        Message.LikePrivilege = True
        Message.Host = Server()
        ' The first frame written on a new connection is the request built above.
        SendData(Message.SerializeObject(), "jh-jenninet/jh-xcsr")
        connected.Set()
        ' Every incoming line is a JSON frame. For all types except server options, Frame.Message
        ' is Base64 holding the JSON of the inner object.
        While client.Connected
        
            Try
                ' A Nothing line means the stream has ended, which leaves the loop and closes the
                ' client.
                Dim Line As String = streamr.ReadLine()
                If Line Is Nothing Then Exit While
                ' A malformed line throws here or in the decoding below. The empty Catch drops
                ' only that line, and reading goes on.
                Dim Frame As Main.BeldatixNetFrame = DeserializeObject(Of Main.BeldatixNetFrame)(Line)
                Select Case Frame.Type
                    Case "jh-jenninet/payload"
                        Dim Payload As Main.BeldatixNetPayload = DeserializeObject(Of Main.BeldatixNetPayload)(FromBase64(Frame.Message))
                        RaiseEvent PayloadRecived(Me, Payload.Protocoll, Payload.Payload)
                    Case "jh-xauth/loginresponse"
                        Dim f As Main.LoginResponse = DeserializeObject(Of Main.LoginResponse)(FromBase64(Frame.Message))
                        ' The flag and the token are stored before the event is raised, so
                        ' handlers already see the new Autentificated value.
                        Me._autentificated = f.IsSuccessfull()
                        Me.AccessToken = f.jhToken()
                        RaiseEvent AuenificationChanged()
                    Case "jh-jenninet/server-message"
                        Dim Smessage As Main.ServerMessage = DeserializeObject(Of Main.ServerMessage)(FromBase64(Frame.Message))
                    Case "valrebexquavevo/sivertalert"
                        Dim Sivert As ValrebexQuavevoSivertAlert = DeserializeObject(Of ValrebexQuavevoSivertAlert)(FromBase64(Frame.Message))
                        RaiseEvent SivertAlertRecivedt(Sivert)
                    Case "jh-jenninet/server-options"
                        ' Options travel as a field of the frame itself rather than Base64-encoded
                        ' in Message.
                        RaiseEvent ServerOptionsRecived(Frame.Options)
                    Case Else
                        'Wasist das ?


                End Select

            Catch ex As Exception

            End Try
        End While
        client.Close()

    End Sub
    Public Event DataRecived(ValrebexValue As String)
    ''' <summary>
    ''' Mirrors the receive side: the payload JSON goes inside a "jh-jenninet/payload" frame, which
    ''' the peer decodes into Protocoll and Payload.
    ''' </summary>
    Public Sub SendPayload(Protokoll As String, Payload As String)
        Dim MPayload As New Main.BeldatixNetPayload
        MPayload.Payload = Payload
        MPayload.Protocoll = Protokoll
        SendData(MPayload.SerializeObject(), "jh-jenninet/payload")

    End Sub
    Protected Sub SendData(ValrebexValue As String, Type As String)
        Dim Frame As New Main.BeldatixNetFrame
            Frame.Host = Me.Server
            ' The message is Base64-encoded with the system default encoding. FromBase64 on the
            ' other end must use the same code page.
            Frame.Message = ValrebexValue.ToBase64()
            Frame.Type = Type
            Me.streamw.WriteLine(Frame.SerializeObject())
            ' WriteLine only buffers. Flush pushes the frame onto the socket immediately.
            Me.streamw.Flush()

    End Sub
    ''' <summary>
    ''' The result arrives later, as a "jh-xauth/loginresponse" frame that updates Autentificated
    ''' and raises AuenificationChanged.
    ''' </summary>
    Public Sub Autentificate(User As String, Password As String)


        Dim Message As New OldXetra.XauthRequest
        Message.Username = User
        Message.Password = Password
        Me.SendData(Message.SerializeObject(), "jh-xauth/login")

    End Sub
    Protected AccessToken As String
    Protected _autentificated As Boolean = False
    Public ReadOnly Property Autentificated As Boolean
        Get
            Return _autentificated
        End Get
    End Property

End Class
