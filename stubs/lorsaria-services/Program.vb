' Starts the Lorsaria services stand-in: lorsaria-services.exe [port] [account ...] (see LorsariaServer).
' Commands on standard input: block, confirm, receive ADDRESS SATOSHI, quit.
Module Program
    Sub Main(args As String())
        Dim server As New LorsariaServer(If(args.Length > 0, Integer.Parse(args(0)), 5091), args.Skip(1))
        server.Start()
        Console.WriteLine("Lorsaria services stand-in on " & server.BaseAddress)
        Do
            Dim line = Console.ReadLine()
            If line Is Nothing Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
            Dim w = line.Split(" "c)
            Select Case w(0)
                Case "quit" : Exit Do
                Case "block" : server.FoundBlock()
                Case "confirm" : server.Confirm()
                Case "receive" : server.Receive(w(1), Long.Parse(w(2)))
            End Select
        Loop
        server.Stop()
    End Sub
End Module
