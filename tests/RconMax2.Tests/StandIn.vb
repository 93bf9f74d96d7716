Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' A stand-in program of stubs/ run under Mono: its standard input is the test's to write, and
''' every line it prints is kept.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Port As String
    Private ReadOnly Output As New List(Of String)
    Private ReadOnly MyProcess As Process

    Public Sub New(ByVal sExe As String, ByVal sPort As String, ParamArray Args() As String)
        Port = sPort
        ' Runs the executable from the test output folder under mono, with the port as the first
        ' argument and the rest after it.
        Dim Start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sExe) & """ " & sPort & " " & String.Join(" ", Args)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        MyProcess = Process.Start(Start)
        AddHandler MyProcess.OutputDataReceived, Sub(sender, e)
                                                     ' A null line marks the end of the output stream and
                                                     ' is not kept.
                                                     If e.Data Is Nothing Then Exit Sub
                                                     SyncLock Output
                                                         Output.Add(e.Data)
                                                     End SyncLock
                                                 End Sub
        MyProcess.BeginOutputReadLine()
        ' Blocks up to 20 seconds until a printed line contains the port, failing the test if none
        ' does.
        Assert.True(WaitFor(Function(sLine) sLine.Contains(sPort), 0, 20))
    End Sub

    Public Shared Function Free_Port() As Integer
        ' Binding port 0 lets the system choose a free port, which is released again when the
        ' probe is disposed.
        Using Probe As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            Return DirectCast(Probe.Client.LocalEndPoint, IPEndPoint).Port
        End Using
    End Function

    ''' <summary>The number of lines printed so far, to wait for lines printed after it.</summary>
    Public Function Mark() As Integer
        SyncLock Output
            Return Output.Count
        End SyncLock
    End Function

    Public Function Lines(ByVal iFrom As Integer) As List(Of String)
        SyncLock Output
            ' Copies under the lock, so callers can enumerate while the output handler keeps
            ' adding lines.
            Return Output.Skip(iFrom).ToList
        End SyncLock
    End Function

    Public Function WaitFor(ByVal Match As Func(Of String, Boolean), ByVal iFrom As Integer, Optional ByVal iSeconds As Integer = 15) As Boolean
        Dim dEnd As DateTime = Now.AddSeconds(iSeconds)
        Do
            If Lines(iFrom).Any(Match) Then Return True
            Thread.Sleep(100)
        Loop While Now < dEnd
        Return False
    End Function

    ''' <summary>Asks the game-server stand-in directly, past the program, and returns its reply lines.</summary>
    Public Function Rcon(ByVal sCommand As String) As String
        Dim Latin As Text.Encoding = Text.Encoding.GetEncoding(1252)
        Using Client As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            ' Code page 1252 turns each ChrW(255) into a single 0xFF byte; the password secret is
            ' fixed, matching what the tests start their GameServers with.
            Dim Request As Byte() = Latin.GetBytes(New String(ChrW(255), 4) & "rcon secret " & sCommand)
            Client.Send(Request, Request.Length, New IPEndPoint(IPAddress.Loopback, CInt(Port)))
            ' Receive throws if no reply comes within 5 seconds.
            Client.Client.ReceiveTimeout = 5000
            Dim From As New IPEndPoint(IPAddress.Any, 0)
            ' The first ten characters of the reply are dropped before returning it.
            Return Latin.GetString(Client.Receive(From)).Substring(10)
        End Using
    End Function

    Public Sub Send(ByVal sLine As String)
        MyProcess.StandardInput.WriteLine(sLine)
        ' Flushing makes the line reach the process at once rather than staying buffered.
        MyProcess.StandardInput.Flush()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not MyProcess.HasExited Then MyProcess.Kill()
    End Sub

End Class
