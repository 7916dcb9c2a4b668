' Stand-in for the program's update server, which can't be had here. It listens on 127.0.0.1 and
' answers a GET for any address ending in /version.txt with the text of a version file, as it
' stands, and 404 for anything else or while there is no such file. The program reaches it as its
' HTTP proxy (http_proxy), so a request line carries the full address.
' Usage: mono UpdateServer.exe PORT VERSION-FILE
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Update server on 127.0.0.1:" & args(0) & ", publishing " & args(1))
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                ' The request line, e.g. "GET http://updates.example/version.txt HTTP/1.1"; the headers are read past.
                Dim request() As String = (reader.ReadLine() & "").Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim status As String = "404 Not Found"
                Dim body As String = ""
                If request.Length = 3 AndAlso request(0) = "GET" AndAlso request(1).EndsWith("/version.txt") AndAlso File.Exists(args(1)) Then
                    status = "200 OK"
                    body = File.ReadAllText(args(1))
                End If
                Dim answer() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                    "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & body)
                stream.Write(answer, 0, answer.Length)
            End Using
        Loop
    End Sub

End Module
