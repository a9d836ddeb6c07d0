Public Class LorsariaBlockChainController
Protected Controller As New LorsariaController
    Public Sub New()
        Controller.Init()
    End Sub
    ''' <summary>
    ''' Diese Methode holt daten von der Block Chain API
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetData()
        ' Get Data Download all Data (Public) für die adressen
        _pupAddressesDta.Clear()
        For Each Item In Controller.Account.PublicAccounts
            ' Each address is fetched inside its own Try, so one failing download or parse does
            ' not stop the remaining addresses.
            Try
                Dim acc As AlterBitcoinAddress

                Dim MyWebP = QuavevoToolset.DownloadWebpage(String.Format(My.Settings.BlockchainBaseAddress & "/de/address/{0}?format=json", Item))
                acc = WebHelperModule.UnserializeObject(Of AlterBitcoinAddress)(MyWebP)
                ' A failed address adds no entry, so this list can be shorter than PublicAccounts.
                _pupAddressesDta.Add(acc)
            Catch ex As Exception

            End Try

        Next
    End Sub
    Protected _pupAddressesDta As New List(Of AlterBitcoinAddress)
    ''' <summary>
    ''' Enthält eine lista der öffentlichen daten für alle adressen, Null for exeptions
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PublicAccountData As List(Of AlterBitcoinAddress)
        Get
            ' This returns the live list, so callers see entries added by later GetData calls.
            Return _pupAddressesDta
        End Get
    End Property
End Class
