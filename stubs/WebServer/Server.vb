' Stand-in for the maker's servers and every site the program visits. It listens on 127.0.0.1 and is
' reached as an http_proxy, so each request line carries the whole address. It serves
' www/<host>/<path> (a folder's index.html), answers 404 for the rest, and prints each request.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Server

    Public Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8642)
        Dim root As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www"))
        Start(port, root).Join()
    End Sub

    ''' <summary>Starts listening and returns the thread that accepts the connections.</summary>
    Public Function Start(port As Integer, root As String) As Thread
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Serving " & root & " on 127.0.0.1:" & port)
        Dim accepting As New Thread(Sub()
                                        While True
                                            Dim client As TcpClient = listener.AcceptTcpClient()
                                            ThreadPool.QueueUserWorkItem(Sub() Answer(client, root))
                                        End While
                                    End Sub) With {.IsBackground = True}
        accepting.Start()
        Return accepting
    End Function

    Private Sub Answer(client As TcpClient, root As String)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim request As String() = reader.ReadLine().Split(" "c)
            Dim host As String = "", length As Integer = 0, line As String = reader.ReadLine()
            While Not String.IsNullOrEmpty(line)
                Dim header As String() = line.Split(New Char() {":"c}, 2)
                If header(0).Equals("Host", StringComparison.OrdinalIgnoreCase) Then host = header(1).Trim()
                If header(0).Equals("Content-Length", StringComparison.OrdinalIgnoreCase) Then length = CInt(header(1))
                line = reader.ReadLine()
            End While
            Dim body(length - 1) As Char
            reader.ReadBlock(body, 0, length)
            Console.WriteLine(request(0) & " " & request(1) & If(length > 0, " " & New String(body), ""))

            Dim address As Uri = Nothing
            Dim target As String = ""
            ' Each request, whatever its method, is answered from the file at its host and path; a
            ' POST body is only printed, never acted on.
            If Uri.TryCreate(request(1), UriKind.Absolute, address) OrElse Uri.TryCreate("http://" & host & request(1), UriKind.Absolute, address) Then
                target = Path.Combine(root, address.Host, Uri.UnescapeDataString(address.AbsolutePath).TrimStart("/"c))
                If Directory.Exists(target) Then target = Path.Combine(target, "index.html")
            End If
            Dim status As String = "200 OK", content As Byte()
            If File.Exists(target) Then
                content = File.ReadAllBytes(target)
            Else
                status = "404 Not Found"
                content = Encoding.ASCII.GetBytes("Not Found")
            End If
            Dim type As String = If(target.EndsWith(".html"), "text/html", If(target.EndsWith(".png"), "image/png", "text/plain"))
            Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & type & vbCrLf &
                                                         "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(content, 0, content.Length)
        End Using
    End Sub
End Module
