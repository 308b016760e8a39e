' Stand-in for miTweak-XP's update web site (http://www.mitweak.example/): a small HTTP server on
' 127.0.0.1 that serves the files of a folder. The program reaches it through http_proxy, so the
' request line holds the whole URL; its path names the file.
'   UpdateSite FOLDER PORT
Imports System.Net
Imports System.Net.Sockets

Module UpdateSite
    Sub Main(ByVal args() As String)
        Dim folder As String = args(0)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                Dim requestLine() As String = reader.ReadLine().Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim target As String = New Uri(New Uri("http://www.mitweak.example/"), requestLine(1)).AbsolutePath
                Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(target).TrimStart("/"c))
                Dim status As String = "200 OK"
                Dim body() As Byte = New Byte() {}
                If System.IO.File.Exists(file) Then
                    body = System.IO.File.ReadAllBytes(file)
                Else
                    status = "404 Not Found"
                End If
                Dim header() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(header, 0, header.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
