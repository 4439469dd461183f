' Stand-in for the guild's update server (updates.example), which can't be had here.
' It listens on 127.0.0.1 only and answers a proxy-style request
' (GET http://updates.example/update.txt HTTP/1.1) with the file named by the
' address's last segment from a folder, 404 Not Found when there is none.
' Usage: mono UpdateServer.exe <folder> <port>
Imports System.Net
Imports System.Net.Sockets

Public Module UpdateServer

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Console.WriteLine("Listening on " & listener.LocalEndpoint.ToString())
        Serve(listener, args(0))
    End Sub

    ' Answers the requests that reach the listener, one at a time, until the process ends.
    Public Sub Serve(ByVal listener As TcpListener, ByVal folder As String)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New IO.StreamReader(stream)
                Dim request As String = reader.ReadLine()
                Do While reader.ReadLine() <> ""
                Loop
                Dim name As String = IO.Path.GetFileName(New Uri(request.Split(" "c)(1)).AbsolutePath)
                Dim file As String = IO.Path.Combine(folder, name)
                Dim status As String = "404 Not Found"
                Dim body As Byte() = {}
                If name <> "" AndAlso IO.File.Exists(file) Then
                    status = "200 OK"
                    body = IO.File.ReadAllBytes(file)
                End If
                Console.WriteLine(request & " -> " & status)
                Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
