' Stand-in for the update server that Button9 asks (updates.example), which can't be had here. It
' listens on 127.0.0.1 on the port given on its command line and answers a GET for .../aktual/NAME
' with the file NAME from the aktual folder beside it: 200 with its bytes, or 404 when there is none.
' The program reaches it as its HTTP proxy, so the request line may name the whole address
' ("GET http://updates.example/aktual/ges5.png HTTP/1.1") as well as only the path.
Module UpdateServer

    Sub Main(ByVal args As String())
        Dim folder = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aktual")
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("Update server stand-in on 127.0.0.1:" & args(0))
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New IO.StreamReader(stream)
                Dim request = If(reader.ReadLine(), "").Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim file = ""
                If request(0) = "GET" AndAlso request.Length > 1 AndAlso request(1).Contains("/aktual/") Then
                    file = IO.Path.Combine(folder, IO.Path.GetFileName(request(1).Substring(request(1).IndexOf("/aktual/") + 8)))
                End If
                Dim body As Byte() = {}
                Dim status = "404 Not Found"
                If IO.File.Exists(file) Then body = IO.File.ReadAllBytes(file) : status = "200 OK"
                Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
                Console.WriteLine(String.Join(" ", request) & " -> " & status)
            End Using
        Loop
    End Sub

End Module
