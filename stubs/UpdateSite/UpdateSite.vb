' Stand-in for the vendor's update site (www.obretix.example), which can't be reached here.
' FastReplace reaches it through the http_proxy setting, so requests arrive in proxy form
' (GET http://www.obretix.example/update/NAME); plain GET /update/NAME is answered too.
' It answers with the file NAME from the folder named on the command line, or 404.
' Usage: mono UpdateSite.exe FOLDER PORT   (listens on 127.0.0.1:PORT)
Module UpdateSite

    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Console.WriteLine("Update site stand-in serving " & args(0) & " on 127.0.0.1:" & args(1))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream(), args(0))
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal folder As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim request() As String = (reader.ReadLine() & "").Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Dim path As String = If(request.Length > 1, request(1), "")
        If path.Contains("://") Then path = New Uri(path).AbsolutePath
        Dim file As String = IO.Path.Combine(folder, IO.Path.GetFileName(path))
        Dim status As String = "404 Not Found"
        Dim body() As Byte = {}
        If path.StartsWith("/update/") AndAlso IO.File.Exists(file) Then
            status = "200 OK"
            body = IO.File.ReadAllBytes(file)
        End If
        Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf &
            "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
