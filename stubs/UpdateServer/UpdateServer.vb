' Stand-in for the update server (updates.example), which can't be had here. It is reached as an
' HTTP proxy on a loopback port and answers each request with the file of its folder that the
' URL's last part names, or 404 where the folder has no such file.
Public Class UpdateServer

    Private ReadOnly folder As String
    Private ReadOnly listener As TcpListener

    Public Sub New(ByVal folder As String, ByVal port As Integer)
        Me.folder = folder
        listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Start()
        listener.Start()
        Dim serving As New Threading.Thread(AddressOf Serve)
        serving.IsBackground = True
        serving.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub Serve()
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As SocketException ' the listener was stopped
                Return
            End Try
            Try
                Answer(client.GetStream())
            Catch ex As IOException ' the client went away
            Finally
                client.Close()
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        ' The request line of a proxy request holds the whole URL: "GET http://host/path HTTP/1.1".
        Dim url As New Uri(reader.ReadLine().Split(" "c)(1))
        Do While reader.ReadLine() <> ""
        Loop

        Dim file As String = Path.Combine(folder, Path.GetFileName(url.AbsolutePath))
        Dim body As Byte() = New Byte() {}
        Dim status As String = "404 Not Found"
        If IO.File.Exists(file) Then
            body = IO.File.ReadAllBytes(file)
            status = "200 OK"
        End If

        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Class
