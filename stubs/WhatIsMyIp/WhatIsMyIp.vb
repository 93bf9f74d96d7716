' Stand-in for the web service the program asks for its own address (Check IP): a small HTTP
' server on 127.0.0.1:80 that answers GET /automation/n09230945.asp with the caller's IP address
' as plain text. /etc/hosts points the service's host name at 127.0.0.1.
' Start: mono WhatIsMyIp.exe [port]   (default 80)

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module WhatIsMyIp

    Sub Main(ByVal Args As String())
        Dim Listener As New TcpListener(IPAddress.Loopback, If(Args.Length > 0, CInt(Args(0)), 80))
        Listener.Start()
        Console.WriteLine("WhatIsMyIp stand-in on " & Listener.LocalEndpoint.ToString)
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient()
                Dim Stream As NetworkStream = Client.GetStream()
                Dim Reader As New StreamReader(Stream, Encoding.ASCII)
                Dim sRequest As String = Reader.ReadLine()
                Do While Reader.ReadLine() <> ""
                Loop
                Dim sStatus As String = "404 Not Found"
                Dim sBody As String = ""
                If sRequest IsNot Nothing AndAlso sRequest.StartsWith("GET /automation/n09230945.asp ") Then
                    sStatus = "200 OK"
                    sBody = DirectCast(Client.Client.RemoteEndPoint, IPEndPoint).Address.ToString
                End If
                Console.WriteLine(sRequest & " -> " & sStatus)
                Dim Reply As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & sStatus & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                                                             "Content-Length: " & sBody.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & sBody)
                Stream.Write(Reply, 0, Reply.Length)
            End Using
        Loop
    End Sub

End Module
