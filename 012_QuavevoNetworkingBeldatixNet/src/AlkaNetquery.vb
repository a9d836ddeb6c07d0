#Region "Querys for AlkaNet Browser"

Imports HallNetProtocols

Public Class AlkaNetquery

    Protected NetworkManager As New NetworkManager()
    Protected Server As String = My.MySettings.Default.AlkaNetServer

    Public Function QueryAlkaNet(ByVal IP As String, ByVal Browser As String, ByVal DesinationTarget As String)
        ' Each call opens and lists a new connection; existing ones are not reused.
        NetworkManager.Connect(Server)


    End Function

End Class
#End Region
