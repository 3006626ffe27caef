' Stand-in for the product site (www.product-site.example), which cannot be had here; the program
' reads its version file from it. `ProductSite.exe PORT FOLDER` listens on localhost:PORT and
' answers each GET, in plain form or in proxy form (an absolute address in the request line), with
' the file of FOLDER named by the last segment of the request's path, or with 404. Pointing
' http_proxy at it sends the program's requests for the site here.
Module ProductSite

    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), args(1))
                Catch ex As IOException
                    ' The client left before the answer; the next one is served all the same.
                End Try
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal folder As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim request As String() = (reader.ReadLine() & "").Split(" "c)
        ' The headers are read and left unused; ReadLine gives Nothing, equal to "", at the end.
        Do Until reader.ReadLine() = ""
        Loop
        Dim body As Byte() = Encoding.ASCII.GetBytes("Not Found")
        Dim status As String = "404 Not Found"
        If request(0) = "GET" And request.Length > 1 Then
            Dim address As New Uri(New Uri("http://localhost/"), request(1))
            Dim name As String = address.Segments(address.Segments.Length - 1)
            Dim file As String = Path.Combine(folder, name)
            If Not name.EndsWith("/") And IO.File.Exists(file) Then
                body = IO.File.ReadAllBytes(file)
                status = "200 OK"
            End If
        End If
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                                                     "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
