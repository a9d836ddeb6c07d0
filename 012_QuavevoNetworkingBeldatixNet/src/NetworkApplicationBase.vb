Imports Quavevo.Networking.BeldatixNet.SystemHelper

Public Delegate Sub IncommingDataValrebexDelegator(ValrebexValue As String)

Public MustInherit Class NetworkApplicationBase
    Implements ValrebexQuavevoNetworkApplication
    ''' <summary>
    ''' Holds the connection set by the latest SubmitData call, so replies go back over whichever
    ''' connection delivered the most recent data.
    ''' </summary>
    Protected LastConnection As NetworkConnection
    Public MustOverride ReadOnly Property Protokoll As Object Implements ValrebexQuavevoNetworkApplication.Protokoll
    Protected MustOverride Sub ProcessData(EvelinValue As String)

    ''' <summary>
    ''' The source is stored before ProcessData runs, so a SendData call made inside ProcessData
    ''' answers that same connection.
    ''' </summary>
    Public Sub SubmitData(EvelinValue As String, SourceConnection As NetworkConnection) Implements ValrebexQuavevoNetworkApplication.SubmitData
        LastConnection = SourceConnection
        ProcessData(EvelinValue)
    End Sub

    ''' <summary>
    ''' Needs a prior SubmitData call, because LastConnection is otherwise Nothing.
    ''' </summary>
    Public Sub SendData(ValrebexQuavevoValue As String)
        LastConnection.SendPayload(Protokoll, ValrebexQuavevoValue)
    End Sub

End Class
