' Stand-in web server for the outside servers that the program reads (the news feed and the web
' pages), which can't be had here. It listens on 127.0.0.1 only and answers proxy-style GET
' requests ("GET http://host/path HTTP/1.1") with the file <root>/<host>/<path>, or a 404.
' A folder there stands for a site's search: it holds one page per title, named "<title>.html",
' and the answer is the first page, by name, whose title contains the query's "search" value
' ("+" for a space), ignoring case, or a page that says nothing was found.
' The program reaches it through the http_proxy environment variable.
' Usage: WebServer.exe <port> <root folder>
Module Program
    Sub Main(ByVal args() As String)
        Dim root As String = Path.GetFullPath(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(client, root))
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient, ByVal root As String)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then Return
            Dim request() As String = line.Split(" "c)
            Dim header As String = reader.ReadLine()
            Do While Not String.IsNullOrEmpty(header)
                header = reader.ReadLine()
            Loop
            Dim status As String = "404 Not Found"
            Dim body() As Byte = {}
            Dim url As Uri = Nothing
            If request(0) = "GET" AndAlso Uri.TryCreate(request(1), UriKind.Absolute, url) Then
                Dim file As String = Path.Combine(root, url.Host, Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c))
                If Directory.Exists(file) Then
                    status = "200 OK"
                    body = Text.Encoding.UTF8.GetBytes("<html><body><p>Nessun risultato.</p></body></html>")
                    file = Search(file, url.Query)
                End If
                If IO.File.Exists(file) Then
                    status = "200 OK"
                    body = IO.File.ReadAllBytes(file)
                End If
            End If
            Dim head() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub

    Private Function Search(ByVal folder As String, ByVal query As String) As String
        Dim words As String = ""
        For Each pair As String In query.TrimStart("?"c).Split("&"c)
            If pair.StartsWith("search=") Then words = Uri.UnescapeDataString(pair.Substring(7).Replace("+", " "))
        Next
        Dim pages() As String = Directory.GetFiles(folder, "*.html")
        Array.Sort(pages, StringComparer.Ordinal)
        For Each page As String In pages
            If Path.GetFileNameWithoutExtension(page).IndexOf(words, StringComparison.OrdinalIgnoreCase) >= 0 Then Return page
        Next
        Return folder
    End Function
End Module
