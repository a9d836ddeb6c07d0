''' <summary>
''' Contract for an application that takes incoming data together with its source connection.
''' </summary>
Public Interface ValrebexQuavevoNetworkApplication
    ReadOnly Property Protokoll As Object
    Sub SubmitData(EvelinValue As String, SourceConnection As NetworkConnection)
End Interface
