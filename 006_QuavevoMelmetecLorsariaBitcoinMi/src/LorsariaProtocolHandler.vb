' Relays decoded service responses into a Lorsaria form. A caller attaches the form with
' ConnectUI, feeds responses to HandleLorsariaMessage and status-bar strings to
' HandleLorsariaSBARequest, and detaches the form with DissconnectUI. The ConnnctedUI field is the
' only shared state, and each handler checks it before touching the form.
Imports Quavevo.Velvevia
Imports Quavevo.Melmetec.Lorsaria


''' <summary>
''' Routes service messages and status-bar text to the connected Lorsaria form; with no form
''' connected, both handlers do nothing.
''' </summary>
Public Class LorsariaProtocolHandler
    ''' <summary>
    ''' Set by ConnectUI and cleared by DissconnectUI; while it is Nothing, both handlers return
    ''' without effect.
    ''' </summary>
    Protected ConnnctedUI As Lorsaria


    Sub ConnectUI(ByVal LorsariaXapplication As Lorsaria)

        ' A Nothing argument is ignored, so a form that is already connected stays connected; only
        ' DissconnectUI detaches it.
        If LorsariaXapplication IsNot Nothing Then
            ConnnctedUI = LorsariaXapplication
        End If
    End Sub
    Sub DissconnectUI()
        ConnnctedUI = Nothing
    End Sub
    Sub SendRequest(ByVal LorsariaRequest As LorsariaRequstProtocol)

    End Sub

    Public Sub HandleLorsariaMessage(ByVal LorsariaData As LorsariaResponseProtocol)
        If ConnnctedUI IsNot Nothing Then
            Dim Setter As TickerSetter
            ' Only ResponseType "lo" is handled; any other response type or unlisted parameter
            ' type falls through and leaves the form unchanged.
            Select Case LorsariaData.ResponseType

                Case "lo"
                    Select Case LorsariaData.LorsariaParamans.Type
                        Case "lorsaria.mining.state"
                            ' Collection values are written straight into the labels, keyed by the
                            ' names the service sends.
                            ConnnctedUI.Label11.Text = LorsariaData.LorsariaParamans.Collection.Item("hashrate5min")
                            ConnnctedUI.Label13.Text = LorsariaData.LorsariaParamans.Collection.Item("hashrate15min")
                            ConnnctedUI.Label15.Text = LorsariaData.LorsariaParamans.Collection.Item("hashrate1h")
                            ConnnctedUI.Label17.Text = LorsariaData.LorsariaParamans.Collection.Item("hashrate1d")

                        Case "lorsaria.account.balance"
                            ConnnctedUI.Label2.Text = LorsariaData.LorsariaParamans.Collection.Item("GHS")
                            ConnnctedUI.Label3.Text = LorsariaData.LorsariaParamans.Collection.Item("BTC")
                            ConnnctedUI.Label5.Text = LorsariaData.LorsariaParamans.Collection.Item("NMC")
                            ConnnctedUI.Label7.Text = LorsariaData.LorsariaParamans.Collection.Item("IXC")
                            ConnnctedUI.Label9.Text = LorsariaData.LorsariaParamans.Collection.Item("DVC")


                        Case "lorsaria.ticker.btc_ghc"
                            ' Each ticker message builds a fresh TickerSetter, so AddTicker
                            ' receives a separate object every time.
                            Setter = New TickerSetter
                            Setter.Title = "BTC/GHS"
                            Setter.DailyChange = LorsariaData.LorsariaParamans.Collection.Item("HighPrice")
                            Setter.jh24hVolume = LorsariaData.LorsariaParamans.Collection.Item("Volume")
                            Setter.LastPrice = LorsariaData.LorsariaParamans.Collection.Item("LastPrice")
                            Setter.TodaysOpen = LorsariaData.LorsariaParamans.Collection.Item("LowPrice")
                            ConnnctedUI.AddTicker(Setter)
                    End Select
            End Select
        End If

    End Sub
    Public Sub HandleLorsariaSBARequest(ByVal SBA As String)
        If ConnnctedUI IsNot Nothing Then
            ConnnctedUI.ParseSBAMessage(SBA)
        End If
    End Sub

End Class
