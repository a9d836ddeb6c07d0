' Defines JSON data-contract packets that share a numeric type code, and sends them as text over a
' network connection. NetworkManager serializes a packet as the base type, with both subclasses
' registered as known types so the JSON records the concrete type. It reads the serialized bytes
' back as a string and passes them to NetworkClient, which forwards them as an "Hnet" payload.
' NetworkClient sets the server from settings and calls Hall in its constructor, so that runs
' before any Transfer call.
Imports System.Runtime.Serialization.Json
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml.Schema
Imports System.Xml.Serialization

Namespace Pakets
    <DataContract>
    Public Class BaseDataPaket
        <DataMember>
        Public Property PaketTypeCode As Integer
    End Class
    <DataContract>
    Public Class Connection
        Inherits BaseDataPaket

        Public Sub New()
            ' Each Connection starts with type code 1, so the receiver can tell it apart from the
            ' chat packet's 80.
            PaketTypeCode = (1)
        End Sub

        <DataMember>
        Public Property InstanzName As String

    End Class
    <DataContract>
    Public Class SingleChatMessagePaket
        Inherits BaseDataPaket

        Public Sub New()
            PaketTypeCode = (80)
        End Sub

        <DataMember>
        Public Property Absender As String

        <DataMember>
        Public Property Empfänger As String

        <DataMember>
        Public Property Inhalt As String

    End Class

End Namespace

Public Class NetworkManager

    ''' <summary>
    ''' This field has no declared type, so the Transfer call in SendPaket is resolved only at run
    ''' time.
    ''' </summary>
    Protected _NetworkClient
    Public Sub New()
        _NetworkClient = New NetworkClient()
    End Sub

    Public ReadOnly Property NetworkClient As Object
        Get
            Return _NetworkClient
        End Get
    End Property

    Public Sub Init()

        Dim Paket As New Pakets.Connection


#If DEBUG Then
        Dim Debug As Boolean = False
        If Debug Then
            MsgBox("Init")
            Debug = False
            If Debug Then
                Return
            End If
        End If
#End If

        Paket.InstanzName = "Test Instanz 1"
        Paket.PaketTypeCode = (1)
        SendPaket(Paket)

    End Sub
    Public Sub SendPaket(ByVal Paket As Pakets.BaseDataPaket)
        Try

            ' Sending any other subclass of BaseDataPaket makes WriteObject throw until that type
            ' is added to this known-types array.
            Dim jsonFormatter As New DataContractJsonSerializer(GetType(Pakets.BaseDataPaket), New Type() {GetType(Pakets.Connection), GetType(Pakets.SingleChatMessagePaket)})

#If DEBUG Then
            Dim Debug As Boolean = False
            If Debug Then
                MsgBox("SP")
                Debug = False
                If Debug Then
                    Return
                End If
            End If
#End If

            Dim Stream1 As New System.IO.MemoryStream()
            jsonFormatter.WriteObject(Stream1, Paket)
            ' The stream must be rewound after writing, or ReadToEnd would start at the end and
            ' return an empty string.
            Stream1.Position = 0
            Dim sr As StreamReader = New StreamReader(Stream1)

            _NetworkClient.Transfer(sr.ReadToEnd)
            sr.Close()
            Stream1.Close()

        Catch
            Throw
        End Try

    End Sub
End Class

''' <summary>
''' Überträgt die Hnet-Pakete als Payload über eine Verbindung zu einem BeldatixNet-Knoten.
''' </summary>
Public Class NetworkClient

    Protected Connection As New BeldatixNet.NetworkConnection()

    Public Sub New()
        Connection.Server = My.Settings.HnetServer
        Connection.Hall()
    End Sub

    Public Sub Transfer(ByVal Json As String)
        Connection.SendPayload("Hnet", Json)
    End Sub

End Class
