' Stand-in for the word processor's update server (www.app-updates.example). It is reached as an HTTP proxy
' on 127.0.0.1 (http_proxy=http://127.0.0.1:PORT) and answers GET .../update14.txt with one line:
' the version number it was started with. Usage: UpdateServer.exe <version> <port>

Public Class Server
    Private ReadOnly version As String
    Private ReadOnly listener As TcpListener
    Private answered As Integer

    Public Sub New(version As String, port As Integer)
        Me.version = version
        listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    ' How many update14.txt requests were answered so far.
    Public ReadOnly Property Requests As Integer
        Get
            Return Interlocked.CompareExchange(answered, 0, 0)
        End Get
    End Property

    Public Sub Start()
        listener.Start()
        Dim worker As New Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub Serve()
        Try
            Do
                Dim client = listener.AcceptTcpClient()
                Try
                    Answer(client)
                Catch ex As IOException
                Finally
                    client.Close()
                End Try
            Loop
        Catch ex As SocketException ' the listener was stopped
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Answer(client As TcpClient)
        client.ReceiveTimeout = 5000
        Dim stream = client.GetStream()
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine = If(reader.ReadLine(), "")
        Do While reader.ReadLine() <> "" ' skip the headers
        Loop
        ' A proxy request line holds the absolute address: GET http://host/update14.txt HTTP/1.1
        Dim parts = requestLine.Split(" "c)
        Dim found = parts.Length >= 2 AndAlso parts(0) = "GET" AndAlso parts(1).EndsWith("/update14.txt")
        Dim status = If(found, "200 OK", "404 Not Found")
        Dim body = If(found, version, "Not found") & vbLf
        Dim reply = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
            "Content-Type: text/plain" & vbCrLf &
            "Content-Length: " & body.Length & vbCrLf &
            "Connection: close" & vbCrLf & vbCrLf & body)
        If found Then Interlocked.Increment(answered) ' counted before the reply, so a caller sees it at once
        stream.Write(reply, 0, reply.Length)
        Console.WriteLine(status & " " & requestLine)
        Console.Out.Flush()
    End Sub
End Class

Module Program
    Sub Main(args As String())
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: UpdateServer.exe <version> <port>")
            Environment.Exit(2)
        End If
        Dim server As New Server(args(0), Integer.Parse(args(1)))
        server.Start()
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
