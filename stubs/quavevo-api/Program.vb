' Starts the Quavevo REST API stand-in: quavevo-api.exe [port] [user:password:role,role ...]; "quit" on standard input ends it.
Module Program
    Sub Main(args As String())
        Dim server As New ApiServer(If(args.Length > 0, Integer.Parse(args(0)), 5080), args.Skip(1))
        server.Start()
        Console.WriteLine("Quavevo API stand-in on " & server.BaseAddress)
        Do
            Dim line = Console.ReadLine()
            If line Is Nothing Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
            If line = "quit" Then Exit Do
        Loop
        server.Stop()
    End Sub
End Module
