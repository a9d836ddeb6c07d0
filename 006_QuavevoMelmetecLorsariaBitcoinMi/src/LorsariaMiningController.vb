Imports System.Runtime.Serialization

Namespace Global.Quavevo.Lorsaria
    ''' <summary>
    ''' Reads the mining pool account (its profile JSON, keyed by the account's API token) from the
    ''' pool at the setting PoolBaseAddress.
    ''' </summary>
    Public Class LorsariaMiningController
        Protected Token As String

        Public Sub New(token As String)
            Me.Token = token
        End Sub

        Public Function GetMinerState() As MiningAcount
            Dim json As String = QuavevoToolset.DownloadWebpage(Global.Quavevo.Melmetec.Lorsaria.Bitcoin.Mining.My.Settings.PoolBaseAddress & "/accounts/profile/json/" & Uri.EscapeDataString(Token))
            Return WebHelperModule.UnserializeObject(Of MiningAcount)(json)
        End Function
    End Class

    ''' <summary>The pool account's hashrate (Mhash/s) and rewards (BTC), as the pool sends them.</summary>
    <DataContract()> Public Class MiningAcount
        <DataMember()> Public Property hashrate As String
        <DataMember()> Public Property estimated_reward As String
        <DataMember()> Public Property unconfirmed_reward As String
        <DataMember()> Public Property confirmed_reward As String
    End Class
End Namespace
