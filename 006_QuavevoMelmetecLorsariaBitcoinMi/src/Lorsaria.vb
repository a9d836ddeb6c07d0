''' <summary>
''' Shows what LorsariaProtocolHandler receives: the account balances (Label2 to Label9), the mining
''' hashrates (Label11 to Label17), one Ticker tile per ticker message and the status-bar text.
''' </summary>
Public Class Lorsaria
    Public Sub AddTicker(Setter As TickerSetter)
        Dim tile As New Ticker
        tile.SetupX(Setter)
        FlowLayoutPanel1.Controls.Add(tile)
    End Sub

    Public Sub ParseSBAMessage(SBA As String)
        ToolStripStatusLabel1.Text = SBA
    End Sub
End Class
