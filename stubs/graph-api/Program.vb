' Starts the Facebook Graph / YouTube oEmbed stand-in: graph-api.exe [port] [name:token ...] [page=OwnerToken:Name:Category:Token] [message=PageToken|Text] [place=Name] [video=id|title|author]; "quit" or the end of standard input ends it.
Module Program
    Sub Main(args As String())
        Dim server As New GraphServer(If(args.Length > 0, Integer.Parse(args(0)), 5090))
        For Each arg In args.Skip(1)
            If arg.StartsWith("place=") Then
                server.AddPlace(arg.Substring(6))
            ElseIf arg.StartsWith("page=") Then
                Dim p = arg.Substring(5).Split(":"c)
                server.AddPage(p(0), p(1), p(2), p(3), True)
            ElseIf arg.StartsWith("message=") Then
                Dim m = arg.Substring(8).Split({"|"c}, 2)
                server.AddMessage(m(0), m(1))
            ElseIf arg.StartsWith("video=") Then
                Dim v = arg.Substring(6).Split("|"c)
                server.AddVideo(v(0), v(1), v(2))
            Else
                server.AddAccount(arg.Split(":"c)(0), arg.Split(":"c)(1))
            End If
        Next
        server.Start()
        Console.WriteLine("Graph stand-in on " & server.BaseAddress & ", oEmbed on " & server.OEmbedAddress & ", uploads in " & server.UploadFolder)
        Do
            Dim line = Console.ReadLine()
            If line Is Nothing OrElse line = "quit" Then Exit Do
        Loop
        server.Stop()
    End Sub
End Module
