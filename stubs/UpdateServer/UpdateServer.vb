' Stand-in for the maker's update web server (which cannot be had here): a small HTTP server on
' loopback that serves the files of its folder files/. The program reaches it as its HTTP proxy
' (http_proxy=http://127.0.0.1:PORT), so the program's own addresses, such as
' http://www.alrolor.example/latest_updates/updates.auff, are answered from
' files/latest_updates/updates.auff, whatever the host. Only GET is served.
'
' Usage: UpdateServer [--port 8089] [--root folder]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module UpdateServer
    Sub Main(args As String())
        Dim port = 8089
        Dim root = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "files")
        For i = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--root" Then root = args(i + 1)
        Next
        root = Path.GetFullPath(root)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("update server stand-in on 127.0.0.1:{0}, serving {1}", port, root)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client, root)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient, root As String)
        Using client
            Dim s = client.GetStream()
            Dim reader As New StreamReader(s, Encoding.ASCII)
            Dim request = reader.ReadLine()
            While reader.ReadLine() <> "" ' the headers
            End While
            Dim parts = If(request, "").Split(" "c)
            ' A proxy-form request carries the whole address: only its path counts.
            Dim target = If(parts.Length > 1, parts(1), "/")
            Dim uri As Uri = Nothing
            If Uri.TryCreate(target, UriKind.Absolute, uri) Then target = uri.AbsolutePath
            Dim file = Path.GetFullPath(Path.Combine(root, Uri.UnescapeDataString(target).TrimStart("/"c)))
            Dim ok = parts(0) = "GET" AndAlso file.StartsWith(root) AndAlso IO.File.Exists(file)
            Dim body = If(ok, IO.File.ReadAllBytes(file), Encoding.ASCII.GetBytes("not found"))
            Console.WriteLine("{0} {1} -> {2}", parts(0), target, If(ok, 200, 404))
            Dim head = Encoding.ASCII.GetBytes(If(ok, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf &
                "Content-Type: application/octet-stream" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            s.Write(head, 0, head.Length)
            s.Write(body, 0, body.Length)
        End Using
    End Sub
End Module
