' Stand-in for the web servers that RenteDex reads from, such as the camera list at
' www.webcamlist.example. It listens on 127.0.0.1 at the port it is given and answers each GET
' with the file of the same path under the folder it is given, or 404 where there is none.
' The program reaches it as its HTTP proxy, so a request may name a whole URL: only its path counts.
' Usage: mono WebServer.exe PORT FOLDER
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module WebServer
    Sub Main(ByVal args() As String)
        Dim Root As String = Path.GetFullPath(args(1))
        Dim Listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        Listener.Start()
        Do
            Try
                Using Client As TcpClient = Listener.AcceptTcpClient(), Stream As NetworkStream = Client.GetStream()
                    Dim Reader As New StreamReader(Stream, Encoding.ASCII)
                    Dim Request() As String = (Reader.ReadLine() & "  ").Split(" "c)
                    Do While Reader.ReadLine() <> ""
                    Loop
                    Dim Body() As Byte = Nothing
                    Dim Target As Uri = Nothing
                    If Request(0) = "GET" AndAlso Uri.TryCreate(New Uri("http://localhost/"), Request(1), Target) Then
                        Dim FilePath As String = Path.Combine(Root, Uri.UnescapeDataString(Target.AbsolutePath).TrimStart("/"c))
                        If File.Exists(FilePath) Then Body = File.ReadAllBytes(FilePath)
                    End If
                    Dim Status As String = If(Body Is Nothing, "404 Not Found", "200 OK")
                    If Body Is Nothing Then Body = Encoding.ASCII.GetBytes(Status)
                    Dim Head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & Status & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    Stream.Write(Head, 0, Head.Length)
                    Stream.Write(Body, 0, Body.Length)
                End Using
            Catch ex As IOException
                ' The client left before it was answered: wait for the next one.
            End Try
        Loop
    End Sub
End Module
