Imports System.Drawing
Imports System.Threading

<Collection("Program")>
Public Class ConnectTests

    ''' <summary>Adds the game-server stand-in as a server, selects it and connects, as a user does.</summary>
    Public Shared Sub Connect_To_StandIn()
        Dim Server As StandIn = ProgramFixture.GameServer
        If ServerTests.Server_Node("StandIn") Is Nothing Then ServerTests.Add_Server("StandIn", "127.0.0.1", Server.Port, "secret")
        If modGlobal.sCurrentServerName = "StandIn" AndAlso modGlobal.iAmIConnected = 3 Then Exit Sub
        ServerTests.Select_Server("StandIn")
        Click(Main.cmdConnectConnect)
        ' The click alone does not finish connecting, so the helper polls until the state reaches
        ' 3.
        Assert.True(WaitUntil(Function() modGlobal.iAmIConnected = 3, 20))
    End Sub

    ''' <summary>Sends a console command and waits for its reply in the response box.</summary>
    Public Shared Function Console_Command(ByVal sCommand As String, ByVal sReplyHas As String) As String
        Run(Sub() Main.txtConnectMessage.Text = sCommand)
        Click(Main.cmdConnectSend)
        Assert.True(WaitUntil(Function() Main.txtConnectMessageResponce.Text.Contains(sReplyHas), 15))
        Return [Get](Function() Main.txtConnectMessageResponce.Text)
    End Function

    <Fact>
    Public Sub Connect_Reaches_The_Connected_State_With_Its_Picture_And_Duration()
        ' Zeroing the state defeats the early return in Connect_To_StandIn. That forces a real
        ' connect, so the picture change can be seen.
        Run(Sub() modGlobal.iAmIConnected = 0)
        Dim Before As Image = [Get](Function() Main.pbConnect.Image)
        Connect_To_StandIn()
        Assert.NotSame(Before, [Get](Function() Main.pbConnect.Image))
        ' With # and *, Like accepts any seconds count that starts with a digit, for example 0d 0h
        ' 0m 4s or 0d 0h 0m 12s.
        Assert.True(WaitUntil(Function() Main.sslConnectionDuration.Text Like "0d 0h 0m #*s"))
        ' Only the lengths are compared, so the clock may tick between the two reads without
        ' failing the check.
        Assert.Equal(Now.ToLongTimeString.Length, [Get](Function() Main.sslSystemTime.Text).Length)
    End Sub

    <Fact>
    Public Sub A_Console_Command_Shows_The_Servers_Reply()
        Connect_To_StandIn()
        Dim sReply As String = Console_Command("sv_hostname", """sv_hostname"" is:")
        Assert.Contains("""sv_hostname"" is: """, sReply)
        ' The sent command must also be added to the autocomplete list of the message box.
        Assert.Contains("sv_hostname", [Get](Function() Main.txtConnectMessage.AutoCompleteCustomSource.Cast(Of String).ToList))

        ' A port with no server makes one receive fail; the server's replies still come after it.
        If ServerTests.Server_Node("NoServer") Is Nothing Then ServerTests.Add_Server("NoServer", "127.0.0.1", StandIn.Free_Port.ToString, "secret")
        ServerTests.Select_Server("NoServer")
        Click(Main.cmdConnectConnect)
        ' The pause gives the connect attempt on the empty port time to fail before StandIn is
        ' used again.
        Thread.Sleep(1000)
        ' sCurrentServerName is now NoServer, so the helper does not return early; it reselects
        ' StandIn and connects again.
        Connect_To_StandIn()
        Console_Command("g_gametype", """g_gametype"" is:")
    End Sub

    <Fact>
    Public Sub A_Wrong_Password_Says_So_And_Does_Not_Connect()
        Dim Server As StandIn = ProgramFixture.GameServer
        If ServerTests.Server_Node("WrongPassword") Is Nothing Then ServerTests.Add_Server("WrongPassword", "127.0.0.1", Server.Port, "wrong")
        ServerTests.Select_Server("WrongPassword")
        Click(Main.cmdConnectConnect)

        Assert.True(WaitUntil(Function() Main.txtConnectMessageResponce.Text = "Invalid password.", 15))
        ' The pause lets any late change of state happen before the state and the duration are
        ' checked.
        Thread.Sleep(1000)
        Assert.Equal(0, modGlobal.iAmIConnected)
        Assert.Equal("0d 0h 0m 0s", [Get](Function() Main.sslConnectionDuration.Text))
    End Sub

    <Fact>
    Public Sub The_Main_Timer_Sends_Keepalive_Auto_Messages_In_Turn_And_The_Next_Map()
        Connect_To_StandIn()
        Dim Server As StandIn = ProgramFixture.GameServer

        Dim iMark As Integer = Server.Mark
        ' A last message time five minutes back makes the main timer send a bare say.
        Run(Sub() modGlobal.dLastMessageTime = Now.AddMinutes(-5))
        Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: say", iMark))

        File.WriteAllText(modGlobal.sFolderServerCurrent & "auto_message.txt", "first message" & vbCrLf & "second message" & vbCrLf)
        Click(Main.cmdMessagesLoadMessageFile)
        Click(Main.chkMessagesEnabled)
        Try
            ' Three waits over a two-line file: the third expects the first message again, so the
            ' list wraps after its last line.
            For Each sExpected As String In {"first message", "second message", "first message"}
                iMark = Server.Mark
                ' Backdating by the frequency plus one second makes the next tick find a message
                ' due. With a frequency of 60, the last run is set 61 seconds ago.
                Run(Sub() modGlobal.dAutoMessageLastRun = Now.AddSeconds(-modGlobal.iAutoMessageFreq - 1))
                Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: say " & sExpected, iMark))
            Next
        Finally
            ' In Finally, auto messages are switched off even when a wait fails.
            Click(Main.chkMessagesEnabled)
        End Try
        Assert.False(modGlobal.bAutoMessagesEnabled)

        Server.Rcon("sv_maprotationcurrent ""gametype dm map mp_castle""")
        iMark = Server.Mark
        Run(Sub()
                modGlobal.bNextMapAnnounce = True
                modGlobal.dNextMapLastAnnounced = Now.AddMinutes(-modGlobal.iNextMapAnnounceFreq - 1)
            End Sub)
        Try
            Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: sv_maprotationcurrent", iMark))
            ' The announcement comes after the rotation query, and gametype dm shows as (DM) at
            ' its end.
            Assert.True(Server.WaitFor(Function(sLine) sLine.StartsWith("rcon: say NEXT MAP: ") AndAlso sLine.EndsWith("(DM)"), iMark))
        Finally
            Run(Sub() modGlobal.bNextMapAnnounce = False)
        End Try
    End Sub

End Class
