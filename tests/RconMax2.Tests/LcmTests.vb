Imports System.Threading

''' <summary>The live chat monitor: PBUCON and the game-server stand-in's players and UCON side.</summary>
<Collection("Program")>
Public Class LcmTests

    ''' <summary>
    ''' Shortcut to the fixture's game server, which every LCM test sends players and chat through
    ''' and reads received lines from.
    ''' </summary>
    Private Shared ReadOnly Property Server As StandIn
        Get
            Return ProgramFixture.GameServer
        End Get
    End Property

    ''' <summary>Connects, gives the IP, starts PBUCON and ticks Monitor, as a user does.</summary>
    Public Shared Sub Start_Monitor()
        ConnectTests.Connect_To_StandIn()
        Run(Sub() Main.tcMax.SelectedTab = Main.tpLCM)
        If modGlobal.iPBuconProcessID = 0 Then
            Run(Sub() Main.txtLcmMyIP.Text = "127.0.0.1")
            ' Raising OnLostFocus runs the handler that a user leaving the IP box would run, so
            ' the IP is taken before PBUCON starts.
            Raise(Main.txtLcmMyIP, "OnLostFocus")
            ' The messages collected so far are drained, so nothing left from earlier steps is
            ' mixed into this one.
            TakeMessages()
            Dim iMark As Integer = Server.Mark
            Click(Main.cmdLcmStartPbucon)
            Assert.NotEqual(0, modGlobal.iPBuconProcessID)
            ' A line starting UCON client shows that the new PBUCON process has reached the
            ' server; the wait allows up to 30 for that.
            Assert.True(Server.WaitFor(Function(sLine) sLine.StartsWith("UCON client"), iMark, 30))
        End If
        If Not [Get](Function() Main.chkLcmMonitor.Checked) Then Click(Main.chkLcmMonitor)
        Assert.True([Get](Function() Main.chkLcmMonitor.Checked))
    End Sub

    Public Shared Function Chat_Rows() As List(Of String)
        ' Each chat row is flattened to Rec|Player|Bad|Chat. A plain chat from Bob becomes
        ' C|Bob||hello there, with the Bad field empty.
        Return [Get](Function() modGlobal.dtLcmChat.Rows.Cast(Of DataRow).Select(Function(Row) CStr(Row("Rec") & "|" & Row("Player") & "|" & Row("Bad") & "|" & Row("Chat"))).ToList)
    End Function

    Public Shared Sub Join(ByVal sName As String)
        Server.Send("join " & sName)
        ' A player counts as joined only when his row has both the name and a 32-character GUID,
        ' because the GUID can arrive after the name.
        Assert.True(WaitUntil(Function() Main.dgvLcmPlayers.Rows.Cast(Of DataGridViewRow).Any(Function(Row) CStr(Row.Cells("Player").Value) = sName AndAlso CStr(Row.Cells("GUID").Value).Length = 32), 20), sName & " did not join")
    End Sub

    Public Shared Function Slot_Of(ByVal sName As String) As Integer
        ' First throws when the name is not in the grid, which fails the calling test at that
        ' point.
        Return [Get](Function() CInt(Main.dgvLcmPlayers.Rows.Cast(Of DataGridViewRow).First(Function(Row) CStr(Row.Cells("Player").Value) = sName).Cells("Slot").Value))
    End Function

    Public Shared Sub Select_Lcm_Player(ByVal sName As String)
        ' Row index is slot minus one, so this relies on slot 1 being the first row and the rows
        ' following slot order.
        Run(Sub() Main.dgvLcmPlayers.CurrentCell = Main.dgvLcmPlayers.Rows(Slot_Of(sName) - 1).Cells("Player"))
    End Sub

    ''' <summary>A player says something on the stand-in; then waits for the server to get that command.</summary>
    Public Shared Function Chat(ByVal sName As String, ByVal sText As String, Optional ByVal sServerLine As String = Nothing) As Boolean
        ' The mark is taken before the chat is sent, so sServerLine is matched only among lines
        ' that arrive after it.
        Dim iMark As Integer = Server.Mark
        Server.Send("chat " & sName & " " & sText)
        ' The row must start with C|name| and end with |text; the Bad field between them may hold
        ' anything. On failure, the message lists all rows.
        Assert.True(WaitUntil(Function() Chat_Rows().Any(Function(sRow) sRow.StartsWith("C|" & sName & "|") AndAlso sRow.EndsWith("|" & sText)), 20), String.Join(" / ", Chat_Rows()))
        ' With no expected server line, the helper returns True once the row appears, without
        ' checking what the program sent.
        If sServerLine Is Nothing Then Return True
        Return Server.WaitFor(Function(sLine) sLine = sServerLine, iMark)
    End Function

    ''' <summary>Saves this bad word list and ticks Check Chat, as a user does on the LCM tabs.</summary>
    Public Shared Sub Check_Chat_For(ByVal sBadWords As String)
        Run(Sub() Main.txtLcmBadWords.Text = sBadWords)
        Click(Main.cmdLcmBadWordsSave)
        ' Clearing the tick first makes the click always turn Check Chat on and run its handler.
        Run(Sub() Main.chkLcmSettingsCheckChat.Checked = False)
        Click(Main.chkLcmSettingsCheckChat)
    End Sub

    <Fact>
    Public Sub Start_And_Stop_Pbucon()
        Start_Monitor()
        Dim iProcess As Integer = modGlobal.iPBuconProcessID
        ' Clicking Start while PBUCON runs stops it, which sets the process ID back to 0; the test
        ' then waits for the process to exit.
        Click(Main.cmdLcmStartPbucon)
        Assert.Equal(0, modGlobal.iPBuconProcessID)
        Assert.True(WaitUntil(Function() Not Process.GetProcesses.Any(Function(P) P.Id = iProcess)))
        Start_Monitor()
        ' The ini file is named from the current server number and must hold a login line built
        ' from the IP given in Start_Monitor.
        Assert.Contains("login=max2.127.0.0.1.", File.ReadAllText(modGlobal.sFolderPbucon & modGlobal.sCurrentServerNumber & "_rmax.ini"))
        ' The new log is read from its start.
        Join("Restarted")
        Server.Send("leave Restarted")
    End Sub

    <Fact>
    Public Sub Joins_Chat_Quick_Chat_And_Leaves_Reach_The_Grids_Through_Pbucon()
        Start_Monitor()
        Join("Bob")
        Chat("Bob", "hello there")
        ' A double click on a chat row highlights that player.
        Run(Sub() Main.dgvLcmChatData.CurrentCell = Main.dgvLcmChatData.Rows.Cast(Of DataGridViewRow).Last(Function(Row) CStr(Row.Cells("Player").Value) = "Bob").Cells("Chat"))
        ' Raising OnDoubleClick runs the grid's double-click handler on the current cell set just
        ' above.
        Raise(Main.dgvLcmChatData, "OnDoubleClick")
        Assert.Equal("Bob", modGlobal.sLcmPlayerToHighLight)
        Server.Send("quick Bob QUICKMESSAGE_FOLLOW_ME")
        ' The QUICKMESSAGE_ prefix is dropped from the chat text: QUICKMESSAGE_FOLLOW_ME shows as
        ' FOLLOW_ME in a Q row.
        Assert.True(WaitUntil(Function() Chat_Rows().Contains("Q|Bob||FOLLOW_ME"), 20), String.Join(" / ", Chat_Rows()))
        Server.Send("leave Bob")
        Assert.True(WaitUntil(Function() Not Main.dgvLcmPlayers.Rows.Cast(Of DataGridViewRow).Any(Function(Row) CStr(Row.Cells("Player").Value) = "Bob"), 20))
        Assert.Contains("L|Bob||", Chat_Rows())

        ' Join and leave rows show only when asked for.
        Run(Sub() Main.chkLcmSettingsShowJoinLeave.Checked = True)
        Click(Main.chkLcmSettingsShowJoinLeave)
        Assert.True([Get](Function() Main.dgvLcmChatData.Rows.Cast(Of DataGridViewRow).All(Function(Row) CStr(Row.Cells("Rec").Value) <> "J")))
        Click(Main.chkLcmSettingsShowJoinLeave)
        Assert.True([Get](Function() Main.dgvLcmChatData.Rows.Cast(Of DataGridViewRow).Any(Function(Row) CStr(Row.Cells("Rec").Value) = "J")))
    End Sub

    <Fact>
    Public Sub Bad_Words_Warn_Count_Strikes_And_Kick_By_Their_Level()
        Start_Monitor()
        ' Each line is a level and a word joined by |: OW darn, CW heck and KI scoundrel.
        Check_Chat_For("OW|darn" & vbCrLf & "CW|heck" & vbCrLf & "KI|scoundrel")
        Assert.Equal("OW|darn" & vbCrLf & "CW|heck" & vbCrLf & "KI|scoundrel", File.ReadAllText(modGlobal.sFolderServerCurrent & "bad.txt"))
        Dim iKickAt As Integer = modGlobal.iLcmKickAt
        ' Kick At is lowered to 3 for this test and restored in Finally, so other tests keep the
        ' saved value.
        Run(Sub() modGlobal.iLcmKickAt = 3)
        Try
            Join("Rude")
            ' clientkick takes the slot minus one, so the expected number is worked out before any
            ' chat.
            Dim iPb As Integer = Slot_Of("Rude") - 1
            ' An OW word warns once and marks the row OW without a count.
            Assert.True(Chat("Rude", "oh darn", "rcon: say Rude " & modGlobal.sLcmMessageWarning))
            Assert.Contains("C|Rude|OW|oh darn", Chat_Rows())
            ' A first CW word only counts, so the row shows CW(1) and no server line is awaited.
            Chat("Rude", "what the heck")
            Assert.Contains("C|Rude|CW(1)|what the heck", Chat_Rows())
            ' The second CW word sends the final warning, with the row at CW(2).
            Assert.True(Chat("Rude", "heck again", "rcon: say Rude " & modGlobal.sLcmMessageWarningFinal))
            Assert.Contains("C|Rude|CW(2)|heck again", Chat_Rows())
            ' The third CW word reaches Kick At 3 and kicks the player.
            Assert.True(Chat("Rude", "heck heck", "rcon: clientkick " & iPb))

            Join("Villain")
            ' A KI word kicks on its first use, without any warnings.
            Assert.True(Chat("Villain", "you scoundrel", "rcon: clientkick " & (Slot_Of("Villain") - 1)))
            Assert.True(WaitUntil(Function() Not Main.dgvLcmPlayers.Rows.Cast(Of DataGridViewRow).Any(Function(Row) CStr(Row.Cells("Player").Value) = "Villain"), 20))
        Finally
            Run(Sub() modGlobal.iLcmKickAt = iKickAt)
            ' The click unticks Check Chat, which Check_Chat_For turned on.
            Click(Main.chkLcmSettingsCheckChat)
        End Try
    End Sub

    <Fact>
    Public Sub Players_Grid_Kicks_Bans_Takes_Screenshots_And_Pb_Kicks()
        Start_Monitor()
        For Each sName As String In {"Grid1", "Grid2", "Grid3", "Grid4"}
            Join(sName)
        Next
        Dim iMark As Integer = Server.Mark
        Select_Lcm_Player("Grid1")
        Click(Main.cmdLcmPbScreenShotPlayer)
        ' A screenshot of one player sends his slot as shown; the Screenshot All button sends
        ' PB_SV_GetSs with no number.
        Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: PB_SV_GetSs " & Slot_Of("Grid1"), iMark))
        Click(Main.cmdLcmPbScreenShotAll)
        Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: PB_SV_GetSs", iMark))

        ' Each step holds the name, the button and the command prefix. Grid3 is left in the grid
        ' for the PB kick below.
        For Each Step_ As Object() In {({"Grid1", Main.cmdLcmKick, "clientkick "}), ({"Grid2", Main.cmdLcmBan, "banclient "}), ({"Grid4", Main.cmdLcmTempBan, "tempbanclient "})}
            Dim iPb As Integer = Slot_Of(CStr(Step_(0))) - 1
            Select_Lcm_Player(CStr(Step_(0)))
            iMark = Server.Mark
            Click(Step_(1))
            Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: " & CStr(Step_(2)) & iPb, iMark))
        Next

        Select_Lcm_Player("Grid3")
        Dim iSlot As Integer = Slot_Of("Grid3")
        Run(Sub() Main.cmdLcmPbKick.Focus())
        ' Post is used instead of Click because this click opens a dialog; the test then waits for
        ' that form to appear.
        Post(Sub() Main.cmdLcmPbKick.PerformClick())
        Assert.True(WaitUntil(Function() Application.OpenForms.OfType(Of frmPbBanPlayer).Any))
        Dim Dialog As frmPbBanPlayer = [Get](Function() Application.OpenForms.OfType(Of frmPbBanPlayer).First)
        Run(Sub() Dialog.txtReason.Text = "Camping")
        ' OK with no duration sends no kick and leaves the dialog open.
        Run(Sub() Dialog.txtDuration.Text = "")
        Click(Dialog.cmdOk)
        Assert.True([Get](Function() Dialog.Visible))
        KeyIn(Dialog.txtDuration, "45")
        iMark = Server.Mark
        Click(Dialog.cmdOk)
        ' pb_sv_kick takes the slot as shown, not slot minus one, followed by the minutes and the
        ' quoted reason.
        Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: pb_sv_kick " & iSlot & " 45 ""Camping""", iMark))
        ' The duration flags no Game Type field for Send All.
        Assert.False(modGlobal.DC.txtGameTypedmGlobalBattleChatterProbability)
    End Sub

    <Fact>
    Public Sub Quick_Messages_Are_Said_Or_Whispered_With_Colours()
        Start_Monitor()
        Join("Hearer")
        Run(Sub()
                Main.txtLcmMessagesQuickMessage.Text = "hi"
                ' With the caret at 0, the colour button puts ^5 in front of the text, giving
                ' ^5hi.
                Main.txtLcmMessagesQuickMessage.SelectionStart = 0
            End Sub)
        Click(Main.cmdMessagesQuickMessageCyan)
        Assert.Equal("^5hi", [Get](Function() Main.txtLcmMessagesQuickMessage.Text))
        Dim iMark As Integer = Server.Mark
        Click(Main.cmdLcmQuickMessageSend)
        Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: say ^5hi", iMark))
        ' The program logs its own said message as an A row from ADMIN.
        Assert.Contains("A|ADMIN||^5hi", Chat_Rows())

        Select_Lcm_Player("Hearer")
        ' Clearing the tick first makes the click turn whisper on.
        Run(Sub() Main.chkLcmWhisper.Checked = False)
        Click(Main.chkLcmWhisper)
        Try
            Run(Sub() Main.txtLcmMessagesQuickMessage.Text = "psst")
            iMark = Server.Mark
            Click(Main.cmdLcmQuickMessageSend)
            ' A whisper is sent as tell with the selected player's slot minus one.
            Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: tell " & (Slot_Of("Hearer") - 1) & " psst", iMark))
        Finally
            Click(Main.chkLcmWhisper)
        End Try
        Server.Send("leave Hearer")
    End Sub

    <Fact>
    Public Sub An_Approved_Admin_Runs_Chat_Commands_And_Others_Cannot()
        Start_Monitor()
        Dim sGuid As String
        Using Hash As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            ' The MD5 of the name gives 16 bytes. BitConverter writes them as 47 characters with
            ' dashes, and removing the dashes leaves the 32 lowercase hex digits expected here as
            ' the GUID of Boss.
            sGuid = BitConverter.ToString(Hash.ComputeHash(Text.Encoding.UTF8.GetBytes("Boss"))).Replace("-", "").ToLower
        End Using
        ' Each line holds a name, a GUID and eleven True or False rights.
        File.WriteAllText(modGlobal.sFolderServerCurrent & "approved_players.txt", "Boss," & sGuid & ",True,False,True,True,False,False,False,True,False,False,True" & vbCrLf)
        Click(Main.cmdRaLoad)
        Run(Sub() Main.chkRaEnable.Checked = False)
        Click(Main.chkRaEnable)
        Try
            For Each sName As String In {"Boss", "Target1", "Target2", "Other"}
                Join(sName)
            Next
            ' The PB player list marks approved admins in the players grid.
            Dim iMark As Integer = Server.Mark
            Run(Sub() Main.chkPbListUpdates.Checked = False)
            Click(Main.chkPbListUpdates)
            ' The update progress bar is filled, and the test then expects the plist request at
            ' once.
            Run(Sub() Main.pbLcmAdditionalPlayersUpdates.Value = Main.pbLcmAdditionalPlayersUpdates.Maximum)
            Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: pb_sv_plist", iMark))
            ' Unticking after the request stops further plist rounds.
            Click(Main.chkPbListUpdates)
            Assert.True(WaitUntil(Function() CInt(Main.dgvLcmPlayers("IsAdmin", Slot_Of("Boss") - 1).Value) = 1, 20))
            Assert.True(modPbuconData.Is_Admin_Command_Allowed("Boss", "kick"))
            Assert.True(modPbuconData.Is_Admin_Command_Allowed("Boss", "pbkick"))
            Assert.False(modPbuconData.Is_Admin_Command_Allowed("Boss", "ban"))
            Assert.False(modPbuconData.Is_Admin_Command_Allowed("Other", "kick"))

            Assert.True(Chat("Boss", "max.map.mp_dome", "rcon: map mp_dome"))
            Assert.True(Chat("Boss", "max.nextmap", "rcon: map_rotate"))
            ' The part et is in both Target1 and Target2, so no one is kicked; the program says
            ' that more than one player matches.
            Assert.True(Chat("Boss", "max.kickp.et", "rcon: say ""More than 1 player has a name containing: et"""))
            ' The partial name finds the right player, whatever his slot.
            Assert.True(Chat("Boss", "max.kickp.get2", "rcon: clientkick " & (Slot_Of("Target2") - 1)))
            ' Lines(0) holds every line since the server began, so the kick notice is found
            ' wherever it fell.
            Assert.Contains("rcon: say Target2"" is being kicked for violation of server rules.""", Server.Lines(0))
            Assert.True(Chat("Boss", "max.kickx.Target1", "rcon: clientkick " & (Slot_Of("Target1") - 1)))
            ' The fields between < and > give the minutes and the reason. The partial name Other
            ' picks the player, and pb_sv_kick gets his slot as shown.
            Assert.True(Chat("Boss", "max.pbkickp.<5>.<Go away now>.Other", "rcon: pb_sv_kick " & Slot_Of("Other") & " 5 ""Go away now"""))

            Join("Nobody")
            iMark = Server.Mark
            ' Nobody is not approved, so max.nextmap must be ignored. Chat is called without a
            ' server line, because none should come.
            Chat("Nobody", "max.nextmap")
            ' The pause gives a wrongly sent command time to arrive before the test checks that it
            ' never came.
            Thread.Sleep(2000)
            Assert.DoesNotContain("rcon: map_rotate", Server.Lines(iMark))
        Finally
            Click(Main.chkRaEnable)
        End Try
        Server.Send("leave Boss")
        Server.Send("leave Nobody")
    End Sub

    <Fact>
    Public Sub The_Worst_Bad_Word_Decides_A_Clean_Line_Shows_None_And_An_Unticked_Level_Is_Not_Acted_On()
        Start_Monitor()
        ' Lines end with LF alone, as a text box under Mono ends them.
        Check_Chat_For("KI|jerk" & vbLf & "OW|dang" & vbLf & "TI|rascal")
        Run(Sub() Main.chkLcmSettingsUseTI.Checked = True)
        ' UseTI is forced on and then clicked off, so TI words are seen but not acted on.
        Click(Main.chkLcmSettingsUseTI)
        Try
            Join("Mixed")
            Dim iPb As Integer = Slot_Of("Mixed") - 1
            ' Both lines reach the monitor in one read of the log.
            Server.Send("chat Mixed dang it")
            Chat("Mixed", "hello all")
            ' dang gets OW, and the next line in the same read gets no level, so a level from one
            ' line does not carry into the next.
            Assert.Contains("C|Mixed|OW|dang it", Chat_Rows())
            Assert.Contains("C|Mixed||hello all", Chat_Rows())
            Dim iMark As Integer = Server.Mark
            Chat("Mixed", "you rascal")
            ' With TI unticked, rascal leaves the Bad field empty and, as checked next, sends no
            ' tempban.
            Assert.Contains("C|Mixed||you rascal", Chat_Rows())
            Thread.Sleep(1000)
            Assert.DoesNotContain("rcon: tempbanclient " & iPb, Server.Lines(iMark))
            ' The line holds a KI word and an OW word; the worse one decides, so the player is
            ' kicked.
            Assert.True(Chat("Mixed", "you jerk dang", "rcon: clientkick " & iPb))
        Finally
            ' The click puts UseTI back on, and the next one unticks Check Chat.
            Click(Main.chkLcmSettingsUseTI)
            Click(Main.chkLcmSettingsCheckChat)
        End Try
    End Sub

    <Fact>
    Public Sub An_Emptied_Good_Word_List_Leaves_The_Monitor_Reading_Chat()
        Start_Monitor()
        Check_Chat_For("OW|darn")
        Run(Sub() Main.chkLcmSettingsUseGood.Checked = False)
        Click(Main.chkLcmSettingsUseGood)
        Try
            Run(Sub() Main.txtLcmGoodWords.Text = "darnel")
            ' A word is saved first, so the list that is then emptied had held something.
            Click(Main.cmdLcmGoodWordsSave)
            Run(Sub() Main.txtLcmGoodWords.Text = "")
            Click(Main.cmdLcmGoodWordsSave)
            Join("Calm")
            ' Chat asserts that the row appears, which shows the monitor still reads chat after
            ' the good word list was emptied.
            Chat("Calm", "still talking")
        Finally
            Click(Main.chkLcmSettingsUseGood)
            Click(Main.chkLcmSettingsCheckChat)
            Server.Send("leave Calm")
        End Try
    End Sub

    <Fact>
    Public Sub Rights_Ticked_On_Remote_Admin_And_An_Approved_Player_Are_Saved_And_His_Chat_Is_Read()
        Start_Monitor()
        ' A fixed 32-character GUID is used, since Boss never joins in this test.
        Dim sBoss As String = "0123456789abcdef0123456789abcdef"
        File.WriteAllText(modGlobal.sFolderServerCurrent & "approved_players.txt", "Boss," & sBoss & ",True,False,False,False,False,False,False,False,False,False,False" & vbCrLf)
        Run(Sub() Main.tcMax.SelectedTab = Main.tpRA)
        Click(Main.cmdRaLoad)
        Run(Sub() Main.dgvApproverPlayers.Rows(0).Cells("Immune").Value = True)
        TakeMessages()
        Click(Main.cmdRaSave)
        ' The save must not pop up any message.
        Assert.Empty(TakeMessages())
        ' Only the second right changes from False to True, so Immune is saved as the second flag
        ' after the GUID.
        Assert.Contains("Boss," & sBoss & ",True,True,False,", File.ReadAllText(modGlobal.sFolderServerCurrent & "approved_players.txt"))

        ' A name holding a comma is saved and read back whole.
        Run(Sub() Main.dgvApproverPlayers.Rows(0).Cells("Player").Value = "Boss, Jr")
        Click(Main.cmdRaSave)
        Click(Main.cmdRaLoad)
        ' The GUID must also read back in its own column, which shows the comma in the name did
        ' not shift the fields.
        Assert.Equal({"Boss, Jr", sBoss}, [Get](Function() {CStr(Main.dgvApproverPlayers.Rows(0).Cells("Player").Value), CStr(Main.dgvApproverPlayers.Rows(0).Cells("GUID").Value)}))

        ' Approving into an empty list.
        File.WriteAllText(modGlobal.sFolderServerCurrent & "approved_players.txt", "")
        Click(Main.cmdRaLoad)
        Run(Sub() Main.tcMax.SelectedTab = Main.tpLCM)
        Join("Fan")
        Dim sFan As String = [Get](Function() CStr(Main.dgvLcmPlayers.Rows(Slot_Of("Fan") - 1).Cells("GUID").Value))
        Select_Lcm_Player("Fan")
        ' A double-click on the LCM players grid adds the selected player to the approved file
        ' with his rights False.
        Raise(Main.dgvLcmPlayers, "OnDoubleClick")
        Assert.Contains("Fan," & sFan & ",False,False,", File.ReadAllText(modGlobal.sFolderServerCurrent & "approved_players.txt"))
        ' Chat checks that the newly approved player's lines still reach the chat grid.
        Chat("Fan", "thanks admin")
        Server.Send("leave Fan")
    End Sub

    <Fact>
    Public Sub Lcm_Settings_Read_On_Selecting_The_Server_Are_Not_Written_Back_And_A_Picked_Kick_At_Is_Saved()
        ConnectTests.Connect_To_StandIn()
        Dim sFile As String = modGlobal.sFolderServerCurrent & "lcm_settings.txt"
        File.WriteAllText(sFile, "bindcheckerfreq=15" & vbCrLf & "archivechatdata=1" & vbCrLf & "archivedelimiter=#" & vbCrLf & "pbssmessage=1" & vbCrLf)
        Try
            ' Selecting another server and then StandIn makes the program read lcm_settings.txt;
            ' this is done twice.
            For iTimes As Integer = 1 To 2
                ServerTests.Select_Server("WrongPassword")
                ServerTests.Select_Server("StandIn")
            Next
            Assert.True([Get](Function() Main.chkLcmSettingsArchiveChat.Checked))
            Assert.Equal("#", [Get](Function() Main.txtLcmSettingsArchiveDelim.Text))
            ' The file must still hold the values written by the test, so reading them on
            ' selection did not write other values back.
            Dim sSaved As String = File.ReadAllText(sFile)
            Assert.Contains("archivechatdata=1", sSaved)
            Assert.Contains("archivedelimiter=#", sSaved)

            Run(Sub() Main.cmbLcmSettingsKickAt.SelectedIndex = Main.cmbLcmSettingsKickAt.FindStringExact("6"))
            ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the event
            ' is raised to run the save handler.
            Raise(Main.cmbLcmSettingsKickAt, "OnSelectionChangeCommitted")
            Assert.Contains("kickat=6", File.ReadAllText(sFile))
        Finally
            ' The usual settings are written back and StandIn is reselected to load them, leaving
            ' StandIn connected for later tests.
            File.WriteAllText(sFile, "bindcheckerfreq=10" & vbCrLf & "archivechatdata=0" & vbCrLf & "archivedelimiter=|" & vbCrLf & "pbssmessage=0" & vbCrLf & "kickat=5" & vbCrLf)
            ServerTests.Select_Server("WrongPassword")
            ServerTests.Select_Server("StandIn")
            ConnectTests.Connect_To_StandIn()
        End Try
    End Sub

    <Fact>
    Public Sub Greeting_Archive_And_Lcm_Settings_Are_Kept_And_Read_Back_On_Selecting_The_Server()
        Start_Monitor()
        Run(Sub() Main.txtLcmSettingsGreeting.Text = "Hi {playername} enjoy")
        ' Lost focus is raised so the greeting handler keeps the text, as when a user leaves the
        ' box.
        Raise(Main.txtLcmSettingsGreeting, "OnLostFocus")
        ' The menu item toggles, so it is clicked only when greeting is off.
        If Not modGlobal.bLcmGreetPlayer Then Click(Main.menuLcmGreetPlayers)
        Run(Sub() Main.chkLcmSettingsArchiveChat.Checked = False)
        Click(Main.chkLcmSettingsArchiveChat)
        Try
            Dim iMark As Integer = Server.Mark
            Join("Guest")
            ' {playername} is replaced by the joining name, giving Hi Guest enjoy.
            Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: say Hi Guest enjoy", iMark))
            Chat("Guest", "archived words")
            ' The archive line is written with the | delimiter between fields, several of them
            ' empty here.
            Assert.Contains("|C||Guest|||archived words|", File.ReadAllText(modGlobal.sFileLcmArchive))
        Finally
            Click(Main.menuLcmGreetPlayers)
            Click(Main.chkLcmSettingsArchiveChat)
            Server.Send("leave Guest")
        End Try

        Run(Sub() Main.chkLcmSettingsRemoveSpaces.Checked = False)
        ' The box is forced off and then clicked on, so the handler keeps RemoveSpaces on.
        Click(Main.chkLcmSettingsRemoveSpaces)
        Run(Sub()
                ' The flag and the greeting are changed only in memory, so reselecting the server
                ' must restore both from what was kept.
                modGlobal.bLcmRemoveSpaces = False
                Main.txtLcmSettingsGreeting.Text = ""
            End Sub)
        ServerTests.Select_Server("WrongPassword")
        ServerTests.Select_Server("StandIn")
        Assert.True(modGlobal.bLcmRemoveSpaces)
        Assert.True([Get](Function() Main.chkLcmSettingsRemoveSpaces.Checked))
        Assert.Equal("Hi {playername} enjoy", [Get](Function() Main.txtLcmSettingsGreeting.Text))
        ' The click unticks RemoveSpaces again, and Connect_To_StandIn reconnects if the
        ' reselecting left the program unconnected.
        Click(Main.chkLcmSettingsRemoveSpaces)
        ConnectTests.Connect_To_StandIn()
    End Sub

End Class
