' Plain stand-in for pbucon.exe, the PunkBuster UDP console client that the live chat monitor
' starts: it logs in to the game server as a UCON client and appends every line the server streams
' to the log file the program reads. Started as the program starts it, in the Pbucon folder with
' the argument " ini=<n>_rmax.ini"; it runs until it is killed.

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Pbucon

    Sub Main(ByVal Args As String())
        Dim Latin As Encoding = Encoding.GetEncoding(1252)
        Dim Header As String = New String(ChrW(255), 4) & "ucon "
        Dim Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim sLog As String = ""

        ' The ini holds key=value lines, then "pbuconlog <path of the log>".
        For Each sLine As String In File.ReadAllLines(String.Join(" ", Args).Trim.Substring(4))
            If sLine.StartsWith("pbuconlog ") Then
                sLog = sLine.Substring(10).Trim.Replace("\"c, Path.DirectorySeparatorChar)
            ElseIf sLine.Contains("=") Then
                Settings(sLine.Substring(0, sLine.IndexOf("="c)).Trim) = sLine.Substring(sLine.IndexOf("="c) + 1).Trim
            End If
        Next

        Dim Client As New UdpClient(End_Point(Settings("myaddr")))
        Dim Server As IPEndPoint = End_Point(Settings("server"))
        Dim Login As Byte() = Latin.GetBytes(Header & Settings("login") & " " & Settings("password"))
        Client.Send(Login, Login.Length, Server)

        Do
            Dim From As New IPEndPoint(IPAddress.Any, 0)
            Dim sData As String = Latin.GetString(Client.Receive(From))
            If Not sData.StartsWith(Header) Then Continue Do
            ' Opened, appended and closed per line: the program reads the log shared and renames it.
            File.AppendAllText(sLog, "[" & Now.ToString("MM.dd.yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "] ->" & sData.Substring(Header.Length) & vbLf, Latin)
        Loop
    End Sub

    Private Function End_Point(ByVal sAddress As String) As IPEndPoint
        Dim sParts As String() = sAddress.Split(":"c)
        Return New IPEndPoint(IPAddress.Parse(sParts(0)), CInt(sParts(1)))
    End Function

End Module
