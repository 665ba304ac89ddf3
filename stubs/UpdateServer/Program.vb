' Stand-in for the update server: serves the folder named first on the command line, on the
' loopback port named second, until it is stopped.
Module Program

    Sub Main(ByVal args As String())
        Dim server As New UpdateServer(args(0), CInt(args(1)))
        server.Start()
        Console.WriteLine("Update server stand-in: serving " & args(0) & " on 127.0.0.1:" & server.Port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
