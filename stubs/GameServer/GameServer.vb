' Plain stand-in for the game server that RconMax administers (not the game itself): it keeps
' real state (dvars, map and rotation, players, bans, UCON clients), answers rcon over UDP on
' 127.0.0.1 from that state, and streams player events to registered UCON clients the way
' PunkBuster does. The players side is driven from standard input:
'   join <name> | chat <name> <text> | quick <name> <MSG> | leave <name>
' Start: mono GameServer.exe [port] [rconpassword]   (defaults 28960 and "secret")

Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Module GameServer

    Private Class Dvar
        Public Name As String
        Public Value As String
        Public DefaultValue As String
    End Class

    Private Class Player
        Public Num As Integer
        Public Score As Integer
        Public Ping As Integer = 50
        Public Guid As String
        Public Name As String
        Public Address As String
        Public QPort As Integer
        Public Rate As Integer = 25000
    End Class

    Private Class Ban
        Public Name As String
        Public Guid As String
        Public Expires As DateTime = DateTime.MaxValue
    End Class

    Private ReadOnly Latin As Encoding = Encoding.GetEncoding(1252)
    Private ReadOnly Header As String = New String(ChrW(255), 4)
    Private ReadOnly Dvars As New Dictionary(Of String, Dvar)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Players As New List(Of Player)
    Private ReadOnly Bans As New List(Of Ban)
    Private ReadOnly UconLogins As New Dictionary(Of String, String)
    Private ReadOnly UconClients As New List(Of IPEndPoint)
    Private ReadOnly StateLock As New Object
    Private Socket As UdpClient
    Private sRconPassword As String = "secret"
    Private bQuit As Boolean
    Private iSequence As Integer = 10

    Private ReadOnly ServerInfoNames As String() = {"g_compassShowEnemies", "g_gametype", "gamename", "mapname", "protocol",
        "shortversion", "sv_allowAnonymous", "sv_disableClientConsole", "sv_floodprotect", "sv_hostname", "sv_maxclients",
        "sv_maxPing", "sv_maxRate", "sv_minPing", "sv_privateClients", "sv_punkbuster", "sv_pure", "sv_voice", "_Admin",
        "_Email", "_Location", "_Website"}

    Sub Main(ByVal Args As String())
        Dim iPort As Integer = 28960
        If Args.Length > 0 Then iPort = CInt(Args(0))
        If Args.Length > 1 Then sRconPassword = Args(1)
        Seed_Dvars()

        Socket = New UdpClient(New IPEndPoint(IPAddress.Loopback, iPort))
        Dim PlayersSide As New Thread(AddressOf Read_Players_Side) With {.IsBackground = True}
        PlayersSide.Start()
        Console.WriteLine("Game server stand-in on 127.0.0.1:" & iPort)

        Do
            Dim From As New IPEndPoint(IPAddress.Any, 0)
            Dim Data As Byte()
            Try
                Data = Socket.Receive(From)
            Catch ex As SocketException
                Continue Do
            End Try
            If bQuit Then Continue Do
            SyncLock StateLock
                Handle_Datagram(Latin.GetString(Data), From)
            End SyncLock
        Loop
    End Sub

    Private Sub Seed_Dvars()
        For Each Pair As String() In {({"sv_hostname", "StandIn Server"}), ({"g_gametype", "war"}), ({"gamename", "StandInGame"}),
                ({"mapname", "mp_airfield"}), ({"protocol", "101"}), ({"shortversion", "1.0"}), ({"sv_maxclients", "18"}),
                ({"sv_privateClients", "0"}), ({"sv_minPing", "0"}), ({"sv_maxPing", "0"}), ({"sv_maxRate", "25000"}),
                ({"sv_privatepassword", ""}), ({"g_password", ""}), ({"sv_kickBanTime", "300"}), ({"sv_reconnectlimit", "3"}),
                ({"scr_game_spectatetype", "1"}), ({"scr_team_fftype", "0"}), ({"g_allowvote", "1"}),
                ({"scr_game_allowkillcam", "1"}), ({"sv_voice", "1"}), ({"sv_voicequality", "1"}), ({"sv_connectTimeout", "90"}),
                ({"sv_timeout", "240"}), ({"scr_teambalance", "0"}), ({"g_antilag", "1"}), ({"sv_punkbuster", "1"}),
                ({"sv_pure", "1"}), ({"sv_allowAnonymous", "0"}), ({"sv_floodprotect", "1"}), ({"sv_disableClientConsole", "0"}),
                ({"g_compassShowEnemies", "0"}), ({"_Admin", "Admin"}), ({"_Email", "admin@example.com"}),
                ({"_Location", "Loopback"}), ({"_Website", "www.example.com"}),
                ({"sv_mapRotation", "gametype war map mp_airfield gametype dm map mp_castle gametype tdm map mp_dome"}),
                ({"sv_mapRotationCurrent", ""}), ({"g_rconmax", "0"})}
            Set_Dvar(Pair(0), Pair(1), True)
        Next
        For Each sGameType As String In {"tdm", "dm", "dom", "koth", "sd", "ctf", "sab", "twar"}
            For Each sSetting As String In {"numlives", "globalbattlechatterprobability", "playerrespawndelay", "roundlimit",
                    "scorelimit", "timelimit", "waverespawndelay", "roundswitch"}
                Set_Dvar("scr_" & sGameType & "_" & sSetting, If(sSetting = "timelimit", "10", "0"), True)
            Next
        Next
        For Each sName As String In {"scr_sd_multibomb", "scr_sd_planttime", "scr_sd_bombtimer", "scr_sd_defusetime",
                "scr_ctf_enemycarriervisible", "scr_ctf_flagrespawntime", "scr_ctf_idleflagreturntime", "scr_ctf_touchreturn",
                "scr_sab_hotpotato", "scr_sab_planttime", "scr_sab_bombtimer", "scr_sab_defusetime", "twar_captureAccelBonus",
                "twar_captureAccelLimit", "twar_captureTime", "twar_finalFightFlagRespawnPenalty", "twar_finalFightTimeLimit",
                "twar_momentumArtillery", "twar_momentumBlitzkriegTime", "twar_momentumDogs", "twar_momentumEnabled",
                "twar_momentumFlagCap", "twar_momentumKamikaze", "twar_momentumKillPlayer", "twar_momentumMax",
                "twar_momentumMaxMultiplier", "twar_momentumMultiplierBonus", "twar_momentumMultiplierBonusLimit",
                "twar_momentumRadar", "twar_neutralFlagLockTime", "twar_secondaryInfluencerBonus", "twar_showEnemyCount",
                "twar_spawnPointFacingAngle"}
            Set_Dvar(sName, "1", True)
        Next
    End Sub

    Private Sub Set_Dvar(ByVal sName As String, ByVal sValue As String, Optional ByVal bCreate As Boolean = False)
        If Dvars.ContainsKey(sName) Then
            Dvars(sName).Value = If(sName.ToLower = "g_gametype", sValue.ToLower, sValue)
        ElseIf bCreate Then
            Dvars(sName) = New Dvar With {.Name = sName, .Value = sValue, .DefaultValue = sValue}
        End If
    End Sub

    Private Function Dvar_Value(ByVal sName As String) As String
        Return Dvars(sName).Value
    End Function

    ''' <summary>The value of a dvar set: the text after the name, or inside its quotes; an
    ''' unterminated quote runs to the end of the line.</summary>
    Private Function Unquote(ByVal sText As String) As String
        sText = sText.Trim
        If sText.StartsWith("""") Then
            Dim iEnd As Integer = sText.IndexOf(""""c, 1)
            Return If(iEnd < 0, sText.Substring(1), sText.Substring(1, iEnd - 1))
        End If
        Return sText
    End Function

    Private Sub Handle_Datagram(ByVal sData As String, ByVal From As IPEndPoint)
        If sData.StartsWith(Header & "rcon ") Then
            Dim sRest As String = sData.Substring(9)
            Dim iSpace As Integer = sRest.IndexOf(" "c)
            Dim sPassword As String = If(iSpace < 0, sRest, sRest.Substring(0, iSpace))
            If sPassword <> sRconPassword Then
                Reply(From, New List(Of String) From {"Invalid password."})
                Exit Sub
            End If
            Dim sCommand As String = If(iSpace < 0, "", sRest.Substring(iSpace + 1)).TrimEnd(ChrW(10), ChrW(13), ChrW(0))
            Console.WriteLine("rcon: " & sCommand)
            Reply(From, Run_Command(sCommand))
        ElseIf sData.StartsWith(Header & "ucon ") Then
            Dim sLogin As String() = sData.Substring(9).Trim.Split(" "c)
            If sLogin.Length = 2 AndAlso UconLogins.ContainsKey(sLogin(0)) AndAlso UconLogins(sLogin(0)) = sLogin(1) Then
                If Not UconClients.Contains(From) Then UconClients.Add(From)
                Console.WriteLine("UCON client " & From.ToString & " logged in as " & sLogin(0))
            End If
        End If
    End Sub

    ''' <summary>Sends the reply lines after the print header, split over datagrams of under
    ''' 1400 bytes without splitting a line.</summary>
    Private Sub Reply(ByVal To_ As IPEndPoint, ByVal Lines As List(Of String))
        Dim sDatagram As String = Header & "print" & vbLf
        For Each sLine As String In Lines
            If sDatagram.Length + sLine.Length + 1 > 1400 Then
                Send(To_, sDatagram)
                sDatagram = Header & "print" & vbLf
            End If
            sDatagram &= sLine & vbLf
        Next
        Send(To_, sDatagram)
    End Sub

    Private Sub Send(ByVal To_ As IPEndPoint, ByVal sText As String)
        Dim Data As Byte() = Latin.GetBytes(sText)
        Socket.Send(Data, Data.Length, To_)
    End Sub

    Private Sub Ucon(ByVal sText As String)
        Console.WriteLine("ucon:" & sText)
        For Each Client As IPEndPoint In UconClients
            Send(Client, Header & "ucon " & sText)
        Next
    End Sub

    Private Function Run_Command(ByVal sCommand As String) As List(Of String)
        Dim Lines As New List(Of String)
        Dim sWords As String() = sCommand.Trim.Split(New Char() {" "c}, 2)
        Dim sName As String = sWords(0)
        Dim sArgs As String = If(sWords.Length > 1, sWords(1), "")
        Dim iNum As Integer

        Select Case sName.ToLower
            Case ""
            Case "set"
                Dim sSet As String() = sArgs.Trim.Split(New Char() {" "c}, 2)
                Set_Dvar(sSet(0), Unquote(If(sSet.Length > 1, sSet(1), "")), True)
            Case "serverinfo"
                Lines.Add("Server info settings:")
                For Each sInfo As String In ServerInfoNames
                    Lines.Add(sInfo.PadRight(20) & Dvar_Value(sInfo))
                Next
            Case "status"
                Lines.Add("map: " & Dvar_Value("mapname"))
                Lines.Add("num score ping guid                             name            lastmsg address               qport rate")
                Lines.Add("--- ----- ---- -------------------------------- --------------- ------- --------------------- ----- -----")
                For Each P As Player In Players
                    ' Ping, rate and lastmsg never change here (50, 25000 and 0 for every player),
                    ' whereas the real server reports measured values for each client.
                    Lines.Add(P.Num.ToString.PadLeft(3) & " " & P.Score.ToString.PadLeft(5) & " " & P.Ping.ToString.PadLeft(4) & " " &
                              P.Guid & " " & (P.Name & "^7").PadRight(15) & " " & "0".PadLeft(7) & " " & P.Address.PadRight(21) & " " &
                              P.QPort.ToString.PadLeft(5) & " " & P.Rate.ToString.PadLeft(5))
                Next
            Case "map"
                ' Only the mapname dvar changes here, whereas the real server loads the named map.
                Set_Dvar("mapname", Unquote(sArgs))
            ' map_restart and fast_restart are accepted but change nothing and send an empty
            ' reply, whereas the real server restarts the current map.
            Case "map_restart", "fast_restart"
            Case "map_rotate"
                Rotate_Map()
            ' say and tell are only printed to this console; the real server shows the text to the
            ' players in the game.
            Case "say"
                Console.WriteLine("say: " & sArgs)
            Case "tell"
                Console.WriteLine("tell: " & sArgs)
            Case "clientkick", "tempbanclient", "banclient"
                If Integer.TryParse(sArgs.Trim, iNum) Then
                    Remove_Player(Players.FirstOrDefault(Function(P) P.Num = iNum), sName.ToLower <> "clientkick",
                                  If(sName.ToLower = "tempbanclient", Now.AddSeconds(CInt(Dvar_Value("sv_kickBanTime"))), DateTime.MaxValue))
                End If
            Case "unbanuser"
                Dim sBanned As String = Unquote(sArgs)
                If Bans.RemoveAll(Function(B) B.Name = sBanned) > 0 Then
                    Lines.Add("Unbanned " & sBanned)
                Else
                    Lines.Add("No banned user has name " & sBanned)
                End If
            ' quit only makes the receive loop drop later datagrams, and this process keeps
            ' running, whereas the real server shuts down.
            Case "quit"
                bQuit = True
            Case "pb_sv_ver"
                Lines.Add("Version: PunkBuster Server (v1.0 | StandIn) Enabled")
            ' pb_sv_restart, pb_sv_update, pb_sv_writecfg, pb_sv_usessionlimit and pb_sv_getss
            ' only answer with a fixed line and change no state, whereas the real PunkBuster
            ' server carries out the restart, update, config write, session limit or screenshot
            ' request.
            Case "pb_sv_restart"
                Lines.Add("PunkBuster Server: Restarting")
            Case "pb_sv_update"
                Lines.Add("PunkBuster Server: Update requested")
            Case "pb_sv_writecfg"
                Lines.Add("PunkBuster Server: Settings written to pbsv.cfg")
            Case "pb_sv_usessionlimit"
                Lines.Add("PunkBuster Server: UCON session limit " & sArgs.Trim)
            Case "pb_sv_uconlist"
                Lines.Add("PunkBuster Server: UCON users: " & String.Join(", ", UconLogins.Keys))
            Case "pb_sv_uconadd"
                Dim sUcon As String() = sArgs.Trim.Split(" "c)
                If sUcon.Length >= 4 Then
                    UconLogins(sUcon(2)) = sUcon(3)
                    Lines.Add("PunkBuster Server: UCON user " & sUcon(2) & " added for " & sUcon(1))
                End If
            Case "pb_sv_plist"
                Lines.Add("PunkBuster Server: Player List sent")
                For Each P As Player In Players
                    Ucon(" Server: " & (P.Num + 1) & "  " & P.Guid & "(-) " & P.Address & " OK 1 5.0 0 (W) """ & P.Name & """")
                Next
            Case "pb_sv_kick", "pb_sv_ban"
                Dim sKick As String() = sArgs.Trim.Split(" "c)
                If Integer.TryParse(sKick(0), iNum) Then
                    Dim dUntil As DateTime = DateTime.MaxValue
                    If sName.ToLower = "pb_sv_kick" AndAlso sKick.Length > 1 Then dUntil = Now.AddMinutes(CInt(sKick(1)))
                    Remove_Player(Players.FirstOrDefault(Function(P) P.Num = iNum - 1), True, dUntil)
                End If
            Case "pb_sv_getss"
                Lines.Add("PunkBuster Server: Screenshot requested from " & If(sArgs.Trim = "", "all players", "slot #" & sArgs.Trim))
            Case Else
                If Not Dvars.ContainsKey(sName) Then
                    Lines.Add("Unknown command """ & sName & """")
                ElseIf sArgs.Trim = "" Then
                    Dim D As Dvar = Dvars(sName)
                    Lines.Add("""" & D.Name & """ is: """ & D.Value & "^7"" default: """ & D.DefaultValue & "^7""")
                Else
                    Set_Dvar(sName, Unquote(sArgs))
                End If
        End Select
        Return Lines
    End Function

    ''' <summary>Takes the next "[gametype g] map m" from sv_mapRotationCurrent, refilled from
    ''' sv_mapRotation when empty; the last game type carries forward.</summary>
    Private Sub Rotate_Map()
        If Dvar_Value("sv_mapRotationCurrent").Trim = "" Then Set_Dvar("sv_mapRotationCurrent", Dvar_Value("sv_mapRotation"))
        Dim sTokens As New List(Of String)(Dvar_Value("sv_mapRotationCurrent").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
        Do While sTokens.Count >= 2
            Dim sKey As String = sTokens(0).ToLower
            Dim sValue As String = sTokens(1)
            sTokens.RemoveRange(0, 2)
            If sKey = "gametype" Then Set_Dvar("g_gametype", sValue)
            If sKey = "map" Then
                Set_Dvar("mapname", sValue)
                Exit Do
            End If
        Loop
        Set_Dvar("sv_mapRotationCurrent", String.Join(" ", sTokens))
    End Sub

    Private Sub Remove_Player(ByVal P As Player, ByVal bBan As Boolean, ByVal dUntil As DateTime)
        If P Is Nothing Then Exit Sub
        Players.Remove(P)
        If bBan Then Bans.Add(New Ban With {.Name = P.Name, .Guid = P.Guid, .Expires = dUntil})
        Ucon(P.Name & " EXE_PLAYERKICKED")
        Ucon(" Server: Lost Connection (slot #" & (P.Num + 1) & ") " & P.Address & " " & P.Guid & "(-) " & P.Name)
    End Sub

    Private Sub Read_Players_Side()
        Do
            Dim sLine As String = Console.ReadLine()
            If sLine Is Nothing Then Exit Sub
            Dim sWords As String() = sLine.Trim.Split(New Char() {" "c}, 3)
            If sWords.Length < 2 Then Continue Do
            SyncLock StateLock
                Dim P As Player = Players.FirstOrDefault(Function(Found) Found.Name = sWords(1))
                Select Case sWords(0).ToLower
                    Case "join"
                        If P IsNot Nothing Then Continue Do
                        Bans.RemoveAll(Function(B) B.Expires < Now)
                        If Bans.Any(Function(B) B.Name = sWords(1)) Then
                            Console.WriteLine(sWords(1) & " is banned")
                            Continue Do
                        End If
                        Dim iNum As Integer = 0
                        Do While Players.Any(Function(Found) Found.Num = iNum)
                            iNum += 1
                        Loop
                        P = New Player With {.Num = iNum, .Name = sWords(1), .Guid = Guid_Of(sWords(1)),
                                             .Address = "10.0.0." & (iNum + 5) & ":28960", .QPort = 10000 + iNum}
                        Players.Add(P)
                        iSequence += 1
                        Ucon(" Server: New Connection (slot #" & (iNum + 1) & ") " & P.Address & " [?] """ & P.Name & """ (seq " & iSequence & ")")
                        Ucon(" Server: Player GUID Computed " & P.Guid & "(-) (slot #" & (iNum + 1) & ") " & P.Address & " " & P.Name)
                    Case "chat", "quick"
                        If P IsNot Nothing AndAlso sWords.Length = 3 Then Ucon(P.Name & ChrW(250) & sWords(2))
                    Case "leave"
                        If P Is Nothing Then Continue Do
                        Players.Remove(P)
                        Ucon(" Server: Lost Connection (slot #" & (P.Num + 1) & ") " & P.Address & " " & P.Guid & "(-) " & P.Name)
                End Select
            End SyncLock
        Loop
    End Sub

    Private Function Guid_Of(ByVal sName As String) As String
        Using Hash As MD5 = MD5.Create()
            Return BitConverter.ToString(Hash.ComputeHash(Encoding.UTF8.GetBytes(sName))).Replace("-", "").ToLower
        End Using
    End Function

End Module
