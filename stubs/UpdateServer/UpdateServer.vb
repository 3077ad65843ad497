' Stand-in for Locky's update server (downloads.lockyapp.example), which cannot be reached here.
' It listens on 127.0.0.1 at the port given first, and answers a GET for Locky-version.txt with
' the text of the version file given second; anything else gets 404. Locky reaches it when it is
' started with http_proxy=http://127.0.0.1:<port>, as Mono's WebRequest sends every request
' to that proxy.
'
'     mono UpdateServer.exe <port> <version file>

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module UpdateServer

    Public Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("Update server stand-in on 127.0.0.1:" & args(0) & ", serving " & args(1))
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                ' Through a proxy the request line holds the whole URL, else only the path.
                Dim request = reader.ReadLine().Split(" "c)
                Dim header As String
                Do
                    header = reader.ReadLine()
                Loop Until String.IsNullOrEmpty(header)
                Dim path = New Uri(New Uri("http://localhost/"), request(1)).AbsolutePath
                Dim status = "404 Not Found"
                Dim body = "Not found"
                If request(0) = "GET" AndAlso path = "/Locky-version.txt" Then
                    status = "200 OK"
                    body = File.ReadAllText(args(1))
                End If
                Dim content = Encoding.UTF8.GetBytes(body)
                Dim head = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
                                                   "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                                                   "Content-Length: " & content.Length & vbCrLf &
                                                   "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(content, 0, content.Length)
            End Using
        Loop
    End Sub
End Module
