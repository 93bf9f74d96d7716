Imports System.Threading

''' <summary>Server General, Maps and Game Type tabs against the game-server stand-in.</summary>
<Collection("Program")>
Public Class ServerGeneralTests

    ''' <summary>The stand-in's value of a dvar, asked past the program.</summary>
    Public Shared Function Query(ByVal sDvar As String) As String
        ' Sends the bare dvar name as an rcon command straight to the GameServer over UDP, so the
        ' answer shows the server's own state and not what the program displays.
        Dim sReply As String = ProgramFixture.GameServer.Rcon(sDvar)
        ' The 5 skips the text is: and its opening quote; for a reply holding is: "20^7" the value
        ' starts at the 2, and the substring stops before the next ^7, giving 20.
        Dim iStart As Integer = sReply.IndexOf("is: """) + 5
        Return sReply.Substring(iStart, sReply.IndexOf("^7", iStart) - iStart)
    End Function

    Private Shared Function Server_Says(ByVal sLine As String, ByVal Action As Action) As Boolean
        ' The mark is taken before the action, so only lines printed afterwards can match and a
        ' line left by an earlier test with the same command is never counted.
        Dim iMark As Integer = ProgramFixture.GameServer.Mark
        Action()
        ' The whole printed line must equal sLine, and the wait gives up after the 15 seconds
        ' WaitFor defaults to.
        Return ProgramFixture.GameServer.WaitFor(Function(sSaid) sSaid = sLine, iMark)
    End Function

    <Fact>
    Public Sub Get_All_Fills_The_Fields_And_Send_Changes_The_Server()
        ConnectTests.Connect_To_StandIn()
        Click(Main.cmdServerGenGetAll)
        ' Polls up to 10 seconds until both fields are filled, so the asserts below read the
        ' values the server sent.
        Assert.True(WaitUntil(Function() Main.txtServerGenMaxClients.Text = "18" AndAlso Main.txtServerGentTempBanDuration.Text <> ""))
        Assert.Equal("StandInGame", [Get](Function() Main.txtServerGenGameName.Text))
        Assert.Equal("300", [Get](Function() Main.txtServerGentTempBanDuration.Text))

        ' KeyIn sets each box's text and then raises its key press, as typing does, before Send
        ' reads the boxes.
        KeyIn(Main.txtServerGenHostName, "Changed Host")
        KeyIn(Main.txtServerGenMaxClients, "20")
        Click(Main.cmdServerGenSend)
        ' Read back from the server itself, so these prove the changes reached it.
        Assert.Equal("Changed Host", Query("sv_hostname"))
        Assert.Equal("20", Query("sv_maxclients"))

        ' A second Get All after the send shows the changed values coming back from the server.
        Click(Main.cmdServerGenGetAll)
        Assert.True(WaitUntil(Function() Main.txtServerGenHostName.Text = "Changed Host" AndAlso Main.txtServerGenMaxClients.Text = "20"))
    End Sub

    <Fact>
    Public Sub Server_And_Private_Passwords_Are_Set_And_Cleared()
        ConnectTests.Connect_To_StandIn()
        KeyIn(Main.txtServerGenServerPassword, "joinme")
        Click(Main.cmdServerGenServerPasswordSet)
        Assert.Equal("joinme", Query("g_password"))
        Click(Main.cmdServerGenServerPasswordClear)
        ' A cleared dvar is empty, which Query returns as an empty string.
        Assert.Equal("", Query("g_password"))

        KeyIn(Main.txtServerGenPrivatePassword, "vip")
        Click(Main.cmdServerGenPrivateClientPasswordSet)
        Assert.Equal("vip", Query("sv_privatepassword"))
        Click(Main.cmdServerGenPrivateClientPasswordClear)
        Assert.Equal("", Query("sv_privatepassword"))
    End Sub

    <Fact>
    Public Sub PunkBuster_Version_Restart_Update_And_Write_Config()
        ConnectTests.Connect_To_StandIn()
        Click(Main.cmdServerGenPBVerGet)
        Assert.True(WaitUntil(Function() Main.txtServerGenPbVer.Text = "PunkBuster Server (v1.0 | StandIn)"))
        ' Each PunkBuster button is checked by the exact line the GameServer prints when its rcon
        ' command arrives.
        Assert.True(Server_Says("rcon: pb_sv_restart", Sub() Click(Main.cmdServerGenPbRestart)))
        Assert.True(Server_Says("rcon: pb_sv_update", Sub() Click(Main.cmdServerGenPbUpDate)))
        Assert.True(Server_Says("rcon: pb_sv_writecfg", Sub() Click(Main.cmdServerGenPbWrite)))
    End Sub

    <Fact>
    Public Sub Restart_Server_Sends_Quit_After_Asking()
        ' A separate GameServer on its own free port takes the quit, so the shared one stays up
        ' for the other tests; leaving the Using block kills it if it is still running.
        Using Quitter As New StandIn("GameServer.exe", StandIn.Free_Port.ToString, "secret")
            ServerTests.Add_Server("Quitter", "127.0.0.1", Quitter.Port, "secret")
            ServerTests.Select_Server("Quitter")
            Click(Main.cmdConnectConnect)
            ' Waits up to 20 seconds, twice the default, for iAmIConnected to reach 3.
            Assert.True(WaitUntil(Function() modGlobal.iAmIConnected = 3, 20))
            ' Drops the messages raised while connecting, so the check below sees only the
            ' restart's question.
            TakeMessages()
            Dim iMark As Integer = Quitter.Mark
            Click(Main.cmdServerGenRestartServer)
            ' The fixture's watcher records the question and answers Yes; Single fails unless
            ' exactly one box came up.
            Assert.StartsWith("Sending a QUIT command", TakeMessages().Single)
            Assert.True(Quitter.WaitFor(Function(sLine) sLine = "rcon: quit", iMark))
        End Using
    End Sub

    <Fact>
    Public Sub Map_Lists_Show_Stock_Custom_And_Both_With_The_Map_Picture()
        ConnectTests.Connect_To_StandIn()
        Run(Sub() Main.tcMax.SelectedTab = Main.tpMaps)
        ' Adds a custom map line to the current server's user maps file before the Custom list
        ' reads it.
        File.AppendAllText(modGlobal.sFolderUserMaps & modGlobal.sFileUserMaps, "|mp_custom|Custom One" & vbCrLf)
        Click(Main.cmdMapsStock)
        Assert.Equal(14, [Get](Function() Main.lbMaps.Items.Count))
        Assert.Equal("Castle        - (mp_castle)", [Get](Function() Main.lbMaps.Text))
        Assert.NotNull([Get](Function() Main.pbMapsMap.Image))
        Click(Main.cmdMapsCustom)
        ' The custom list holds the added map plus an Unknown Map item whose map name is xx.
        Assert.Equal({"Custom One    - (mp_custom)", "Unknown Map   - (xx)"}, [Get](Function() Main.lbMaps.Items.Cast(Of String).ToArray))
        ' A custom map's picture from the server's maps folder shows as soon as it is selected.
        Using Picture As New Bitmap(7, 5)
            ' The folder path ends in backslashes, so they are turned into slashes for a Unix file
            ' system; the odd 7 by 5 size tells this picture apart from any other.
            Picture.Save(modGlobal.sFolderServerCurrent.Replace("\", "/") & "maps/mp_custom.png", Imaging.ImageFormat.Png)
        End Using
        ' Moving to index 1 and back to 0 raises the selection change again, so the picture is
        ' read after the file exists.
        Run(Sub() Main.lbMaps.SelectedIndex = 1)
        Assert.Equal(New Size(7, 5), [Get](Function()
                                               Main.lbMaps.SelectedIndex = 0
                                               Return Main.pbMapsMap.Image.Size
                                           End Function))
        Click(Main.cmdMapsBoth)
        ' Both lists together give one item more than the 14 stock maps.
        Assert.Equal(15, [Get](Function() Main.lbMaps.Items.Count))
    End Sub

    <Fact>
    Public Sub Load_Map_Next_Map_Restarts_And_Get_Map_Name_Drive_The_Server()
        ConnectTests.Connect_To_StandIn()
        Click(Main.cmdMapsStock)
        ' FindString matches by prefix, so Dome finds the item whose text starts with Dome.
        Run(Sub() Main.lbMaps.SelectedIndex = Main.lbMaps.FindString("Dome"))
        Assert.True(Server_Says("rcon: map mp_dome", Sub() Click(Main.cmdMapsLoadMap)))
        Assert.Equal("mp_dome", Query("mapname"))

        ' The map picture's menu loads the map with a game type.
        Click(Main.menuMapsPicSd)
        ' The game type becomes sd while the map stays mp_dome.
        Assert.Equal("sd", Query("g_gametype"))
        Assert.Equal("mp_dome", Query("mapname"))

        ' The game type is sent with a map restart.
        Run(Sub() Main.lbGameTypeGameType.SelectedIndex = Main.lbGameTypeGameType.FindStringExact("DM"))
        Click(Main.cmdGameTypeGameTypeSend)
        Assert.Equal("dm", Query("g_gametype"))

        Assert.True(Server_Says("rcon: map_restart", Sub() Click(Main.cmdMapsRestart)))
        Assert.True(Server_Says("rcon: fast_restart", Sub() Click(Main.cmdMapsFastRestart)))

        ' Sets the server's current rotation directly, so Next Map has a known next entry: game
        ' type sd on mp_castle.
        ProgramFixture.GameServer.Rcon("sv_maprotationcurrent ""gametype sd map mp_castle""")
        Click(Main.cmdMapsNextMap)
        Assert.Equal("mp_castle", Query("mapname"))
        Assert.Equal("sd", Query("g_gametype"))

        Run(Sub() Main.lbMaps.SelectedIndex = 0)
        Click(Main.cmdMapsGetMapName)
        Assert.True(WaitUntil(Function() Main.lbMaps.Text.Contains("(mp_castle)")))

        ' A map the list does not hold selects its Unknown Map item.
        ProgramFixture.GameServer.Rcon("map mp_notlisted")
        Click(Main.cmdMapsGetMapName)
        Assert.True(WaitUntil(Function() Main.lbMaps.Text.StartsWith("Unknown Map")))
    End Sub

    <Fact>
    Public Sub A_Rotation_Built_In_The_Grid_Is_Sent_And_Reads_Back_The_Same()
        ConnectTests.Connect_To_StandIn()
        Run(Sub() Main.tcMax.SelectedTab = Main.tpMaps)
        Click(Main.cmdMapsStock)
        Click(Main.cmdMapsRotationClear)
        Run(Sub() Main.lstMapsGameType.SelectedIndex = Main.lstMapsGameType.FindStringExact("TDM"))
        For Each sMap As String In {"Castle", "Dome", "Makin"}
            Run(Sub() Main.lbMaps.SelectedIndex = Main.lbMaps.FindString(sMap))
            Click(Main.cmdMapsRotationAddMap)
        Next
        ' Leaves out the grid's new-row placeholder and trims each first cell, so padding in the
        ' cells does not affect the comparisons.
        Dim Rotation As Func(Of String()) = Function() Main.dgvMapsRotation.Rows.Cast(Of DataGridViewRow).Where(Function(Row) Not Row.IsNewRow).Select(Function(Row) CStr(Row.Cells(0).Value).Trim).ToArray
        Assert.Equal({"gametype tdm map mp_castle", "gametype tdm map mp_dome", "gametype tdm map mp_makin"}, [Get](Rotation))

        ' Down then up puts the first entry back where it was.
        Run(Sub() Main.dgvMapsRotation.CurrentCell = Main.dgvMapsRotation.Rows(0).Cells(0))
        Click(Main.cmdMapRotationDown)
        Assert.Equal("gametype tdm map mp_castle", [Get](Rotation)(1))
        Click(Main.cmdMapRotationUp)
        Assert.Equal("gametype tdm map mp_castle", [Get](Rotation)(0))

        Click(Main.cmdMapsRotationSend)
        ' The server holds the rotation as the entries joined by single spaces.
        Assert.Equal("gametype tdm map mp_castle gametype tdm map mp_dome gametype tdm map mp_makin", Query("sv_maprotation").Trim)

        Click(Main.cmdMapsRotationClear)
        Click(Main.cmdMapsRotationGet)
        ' The row count includes the new-row placeholder, so more than 3 rows means all three
        ' read-back entries are in.
        Assert.True(WaitUntil(Function() Main.dgvMapsRotation.Rows.Count > 3))
        Assert.Equal({"gametype tdm map mp_castle", "gametype tdm map mp_dome", "gametype tdm map mp_makin"}, [Get](Rotation))

        Click(Main.cmdMapsRotationAddAll)
        Assert.Equal(3 + 13, [Get](Rotation).Length)

        Run(Sub() Main.chkMapsLuckDipWar.Checked = True)
        Run(Sub() Main.rbMapsLuckyDip10.Checked = True)
        Click(Main.cmdMapsLuckDip)
        Assert.Equal(10, [Get](Rotation).Length)
        ' With War checked and 10 chosen, the lucky dip replaces the 16 entries with ten war
        ' entries.
        Assert.All([Get](Rotation), Sub(sEntry) Assert.True(sEntry Like "gametype war map mp_*", sEntry))

        ' Under three maps no entry can keep off the last two maps, so the rotation stays as it was.
        Click(Main.cmdMapsCustom)
        TakeMessages()
        ' BeginInvoke with a 15 second wait keeps the test from blocking for good; the fixture's
        ' watcher closes the message box and keeps its text.
        Assert.True(Main.BeginInvoke(New Action(Sub() Main.cmdMapsLuckDip.PerformClick())).AsyncWaitHandle.WaitOne(15000))
        Assert.Equal({"There are not enough maps in the list for a lucky dip."}, TakeMessages())
        Assert.Equal(10, [Get](Rotation).Length)
    End Sub

    <Fact>
    Public Sub Game_Type_Get_And_Each_Game_Types_Get_Fill_Their_Fields()
        ConnectTests.Connect_To_StandIn()
        ' The game type is set on the server first, so Get must bring it back into both the list
        ' and the General tab's field as CTF.
        ProgramFixture.GameServer.Rcon("g_gametype ctf")
        Click(Main.cmdGameTypeGameTypeGat)
        Assert.True(WaitUntil(Function() Main.lbGameTypeGameType.Text = "CTF" AndAlso Main.txtServerGenGameType.Text = "CTF"))

        ' Dvars of two game types are set so each game type's own Get button is checked on its own
        ' field.
        ProgramFixture.GameServer.Rcon("scr_ctf_scorelimit 7")
        ProgramFixture.GameServer.Rcon("scr_sab_bombtimer 45")
        Click(Main.cmdGameTpyeGetCtf)
        Assert.True(WaitUntil(Function() Main.txtGameTypeCtfScoreLimit.Text = "7"))
        Click(Main.cmdGameTpyeGetSab)
        Assert.True(WaitUntil(Function() Main.txtGameTypeSabBombTimer.Text = "45"))
    End Sub

    <Fact>
    Public Sub Send_All_Sends_Every_Flagged_Field_Of_Every_Game_Type()
        ConnectTests.Connect_To_StandIn()
        KeyIn(Main.txtGameTypeSdRoundLimit, "4")
        KeyIn(Main.txtGameTypeSdRoundSwitch, "2")
        KeyIn(Main.txtGameTypeTdmTimeLimit, "25")
        KeyIn(Main.txtGameTypeCtfTouchReturn, "1")
        KeyIn(Main.txtGameTypeSabPlantTime, "6")
        Click(Main.cmdGameTypeSendAll)

        Assert.Equal("4", Query("scr_sd_roundlimit"))
        Assert.Equal("2", Query("scr_sd_roundswitch"))
        Assert.Equal("25", Query("scr_tdm_timelimit"))
        Assert.Equal("1", Query("scr_ctf_touchreturn"))
        Assert.Equal("6", Query("scr_sab_planttime"))
        ' Send All leaves the status bar's progress at its maximum.
        Assert.Equal([Get](Function() Main.sslProgress.Maximum), [Get](Function() Main.sslProgress.Value))
        Assert.False(modGlobal.DC.txtGameTypeSabPlantTime)
    End Sub

End Class
