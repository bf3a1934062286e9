' Stand-in for the update server at updates.example: a small HTTP/1.1 server on 127.0.0.1 that answers
' GET /audio-con/<name> with the file <name> from its own folder, or 404 when there is none.
' The program reaches it through the http_proxy variable, so it also takes a proxy's absolute-URL request line.
' Usage: mono UpdateServer.exe <port>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module UpdateServer
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Sub Serve(client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Do
                Dim requestLine As String = reader.ReadLine()
                If String.IsNullOrEmpty(requestLine) Then Exit Sub
                Dim keepAlive As Boolean = True
                Dim header As String = reader.ReadLine()
                Do While Not String.IsNullOrEmpty(header)
                    If header.ToLower().StartsWith("connection:") AndAlso header.ToLower().Contains("close") Then keepAlive = False
                    header = reader.ReadLine()
                Loop
                Dim parts As String() = requestLine.Split(" "c)
                Dim target As String = parts(1)
                If target.StartsWith("http://") Then target = New Uri(target).AbsolutePath
                Dim name As String = target.Substring(target.LastIndexOf("/"c) + 1)
                Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
                If parts(0) = "GET" AndAlso target = "/audio-con/" & name AndAlso name <> "" AndAlso IO.File.Exists(file) Then
                    Using body As FileStream = IO.File.OpenRead(file)
                        Send(stream, "200 OK", body.Length, keepAlive)
                        body.CopyTo(stream)
                    End Using
                Else
                    Send(stream, "404 Not Found", 0, keepAlive)
                End If
                If Not keepAlive Then Exit Sub
            Loop
        End Using
    End Sub

    Sub Send(stream As Stream, status As String, length As Long, keepAlive As Boolean)
        Dim head As String = "HTTP/1.1 " & status & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf &
            "Content-Length: " & length & vbCrLf & "Connection: " & If(keepAlive, "keep-alive", "close") & vbCrLf & vbCrLf
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(head)
        stream.Write(bytes, 0, bytes.Length)
    End Sub
End Module
