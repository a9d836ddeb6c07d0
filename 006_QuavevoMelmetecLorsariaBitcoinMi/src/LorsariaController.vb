''' <summary>
''' Holds the Lorsaria account; Init reads its public Bitcoin addresses (comma separated) from the
''' program's configuration key lorsaria.PublicAccounts.
''' </summary>
Public Class LorsariaController
    Public Property Account As New LorsariaAccount

    Public Sub Init()
        Dim accounts As String = QuavevoToolset.LocalController.Value("lorsaria.PublicAccounts")
        Account.PublicAccounts = If(accounts, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(a) a.Trim()).ToList()
    End Sub
End Class

Public Class LorsariaAccount
    Public Property PublicAccounts As New List(Of String)
End Class
