Imports System.Threading

''' <summary>The Players tab against the game-server stand-in, with players joined on its players side.</summary>
<Collection("Program")>
Public Class PlayersTests

    ''' <summary>
    ''' Shortcut to the fixture's game server, which takes joins and leaves and records the commands
    ''' the program sends.
    ''' </summary>
    Private Shared ReadOnly Property Server As StandIn
        Get
            Return ProgramFixture.GameServer
        End Get
    End Property

    Private Shared Function Names() As String()
        ' Column 1 of the players grid holds the name, the only column these tests compare.
        Return [Get](Function() Main.dgvPlayers.Rows.Cast(Of DataGridViewRow).Select(Function(Row) CStr(Row.Cells(1).Value)).ToArray)
    End Function

    ''' <summary>Joins the players on the stand-in, then Get, until the grid lists them.</summary>
    Private Shared Sub Join_And_Get(ParamArray sNames() As String)
        ConnectTests.Connect_To_StandIn()
        Run(Sub() Main.tcMax.SelectedTab = Main.tpPlayers)
        For Each sName As String In sNames
            Server.Send("join " & sName)
        Next
        ' One Get is done after all joins, so the list is read with every player present.
        Get_Players()
    End Sub

    Private Shared Sub Get_Players()
        Dim iMark As Integer = Server.Mark
        Click(Main.cmdPlayersGet)
        ' Only the sv_maxclients query is awaited. The sleep gives the rest of the reply time to
        ' fill the grid before callers read it.
        Assert.True(Server.WaitFor(Function(sLine) sLine = "rcon: sv_maxclients", iMark))
        Thread.Sleep(2500)
    End Sub

    Private Shared Sub Select_Player(ByVal sName As String)
        ' The failure message lists the names present, to show what the grid held instead.
        Assert.True(WaitUntil(Function() Names.Contains(sName)), String.Join(",", Names))
        Run(Sub()
                Dim Row As DataGridViewRow = Main.dgvPlayers.Rows.Cast(Of DataGridViewRow).First(Function(Found) CStr(Found.Cells(1).Value) = sName)
                Main.dgvPlayers.CurrentCell = Row.Cells(1)
            End Sub)
    End Sub

    <Fact>
    Public Sub Get_Lists_The_Players_Without_Colours_And_Shows_The_Chosen_Columns()
        ' By default, colour codes are stripped, so ^1Red^7Dot is listed as RedDot.
        Join_And_Get("^1Red^7Dot", "Plain")
        Assert.Contains("RedDot", Names)
        Assert.Contains("Plain", Names)
        ' Column 4 holds the GUID, which must be 32 characters long.
        Dim sGuid As String = [Get](Function() Main.dgvPlayers.Rows.Cast(Of DataGridViewRow).First(Function(Row) CStr(Row.Cells(1).Value) = "Plain").Cells(4).Value.ToString)
        Assert.Equal(32, sGuid.Length)

        Run(Sub() Main.chkPlayersGUID.Checked = False)
        Click(Main.chkPlayersGUID)
        Assert.True([Get](Function() Main.dgvPlayers.Columns("GUID").Visible))
        Click(Main.chkPlayersGUID)
        Assert.False([Get](Function() Main.dgvPlayers.Columns("GUID").Visible))
        Run(Sub() Main.chkPlayerFullDataRow.Checked = False)
        Click(Main.chkPlayerFullDataRow)
        Assert.True([Get](Function() Main.dgvPlayers.Columns("Full Data").Visible))
        ' Ticking Full Data is also saved in the application settings.
        Assert.True(RconMax2.My.MySettings.Default.bPlayerShowFullData)
        Click(Main.chkPlayerFullDataRow)

        Run(Sub() Main.chkPlayerNameNoColour.Checked = True)
        ' Forcing the box on and then clicking it off makes the next Get keep the colour codes.
        Click(Main.chkPlayerNameNoColour)
        Get_Players()
        Assert.Contains("^1Red^7Dot", Names)
        Click(Main.chkPlayerNameNoColour)
        Get_Players()
        Assert.Contains("RedDot", Names)
        Server.Send("leave ^1Red^7Dot")
        Server.Send("leave Plain")
    End Sub

    <Fact>
    Public Sub Auto_Update_Polls_The_Server_On_Its_Timer()
        ' With no names, this only connects, opens the tab and does one Get.
        Join_And_Get()
        Run(Sub() Main.chkAutoUpdatePlayerList.Checked = False)
        Click(Main.chkAutoUpdatePlayerList)
        Try
            Assert.True([Get](Function() Main.tmrPlayerUpdate.Enabled))
            ' A 5000 ms interval lets a poll fall within the 20 that the wait below allows.
            Run(Sub() Main.tmrPlayerUpdate.Interval = 5000)
            Server.Send("join Late")
            Assert.True(WaitUntil(Function() Main.dgvPlayers.Rows.Cast(Of DataGridViewRow).Any(Function(Row) CStr(Row.Cells(1).Value) = "Late"), 20))
        Finally
            ' In Finally, the click stops the timer even when the wait fails; the check after the
            ' Finally confirms it is off.
            Click(Main.chkAutoUpdatePlayerList)
        End Try
        Assert.False([Get](Function() Main.tmrPlayerUpdate.Enabled))
        Server.Send("leave Late")
    End Sub

    <Fact>
    Public Sub Kick_Temp_Ban_And_Ban_Remove_The_Player_And_Unban_Lets_Him_Back()
        Join_And_Get("Kicked", "TempBanned", "Banned")
        For Each Step_ As String() In {({"Kicked", "clientkick"}), ({"TempBanned", "tempbanclient"}), ({"Banned", "banclient"})}
            Select_Player(Step_(0))
            TakeMessages()
            Click(If(Step_(1) = "clientkick", Main.cmdPlayerKick, If(Step_(1) = "tempbanclient", CObj(Main.cmdPlayerTempBan), Main.cmdPlayerBan)))
            ' TakeMessages was drained before the click, so Single expects exactly one message,
            ' and it must name the player.
            Assert.Contains(Step_(0), TakeMessages().Single)
            Assert.True(WaitUntil(Function() Not Names.Contains(Step_(0))))
        Next

        Dim iMark As Integer = Server.Mark
        Server.Send("join Banned")
        ' The server refusing the rejoin shows that the ban was really sent.
        Assert.True(Server.WaitFor(Function(sLine) sLine = "Banned is banned", iMark))

        Post(Sub() Main.cmdPlayerUnBanPlayer.PerformClick())
        Assert.True(WaitUntil(Function() Application.OpenForms.OfType(Of frmUnBanPlayer).Any))
        Dim Dialog As frmUnBanPlayer = [Get](Function() Application.OpenForms.OfType(Of frmUnBanPlayer).First)
        Run(Sub() Dialog.txtUnBanPlayerName.Text = "Banned")
        Click(Dialog.cmdOK)
        Assert.True(WaitUntil(Function() Dialog.txtUnBanResult.Text = "UnBanned Banned"))
        Click(Dialog.cmdOK)
        ' A second unban of the same name finds no ban and says so, which shows the first one took
        ' effect.
        Assert.True(WaitUntil(Function() Dialog.txtUnBanResult.Text = "No banned user has name Banned"))
        Click(Dialog.cmdClose)

        ' After the unban, the server lets Banned join and Get lists him again.
        Server.Send("join Banned")
        Get_Players()
        Assert.True(WaitUntil(Function() Names.Contains("Banned")))
        Server.Send("leave Banned")
        Server.Send("leave TempBanned")
    End Sub

    <Fact>
    Public Sub Save_Player_List_Writes_The_Rows_And_Opens_Them()
        Join_And_Get("Saved")
        Click(Main.cmdPlayerSave)
        ' The saved list is found by its name pattern in the current server's folder.
        Dim sFile As String = Directory.GetFiles(modGlobal.sFolderServerCurrent, "player_list_*.txt").Last
        Dim sText As String = File.ReadAllText(sFile)
        Assert.Contains("Server: StandIn", sText)
        Assert.Contains(" Saved^7", sText)
        Server.Send("leave Saved")
    End Sub

    <Fact>
    Public Sub Messages_Are_Said_Or_Whispered_And_Quick_Messages_Fill_And_Edit_The_Text()
        Join_And_Get("Listener")
        Select_Player("Listener")
        ' Column 0 of the selected row holds the number that the whispered line must carry.
        Dim iNum As String = [Get](Function() Main.dgvPlayers.CurrentRow.Cells(0).Value.ToString)

        Click(Main.cmdPlayerMsg6)
        Assert.Equal("^3WELCOME TO THE SERVER!!!", [Get](Function() Main.txtPlayerMessageText.Text))
        Dim iMark As Integer = Server.Mark
        Click(Main.cmdPlayerMessageSend)
        ' Without whisper, the message is sent as say with the player's name in front.
        Assert.True(Server.WaitFor(Function(sLine) sLine = "say: Listener ^3WELCOME TO THE SERVER!!!", iMark))

        Run(Sub() Main.chkPlayerMessageWhisper.Checked = True)
        Try
            iMark = Server.Mark
            Click(Main.cmdPlayerMessageSend)
            ' Whisper sends tell with the row number before the name and the text.
            Assert.True(Server.WaitFor(Function(sLine) sLine = "tell: " & iNum & " Listener ^3WELCOME TO THE SERVER!!!", iMark))
        Finally
            Run(Sub() Main.chkPlayerMessageWhisper.Checked = False)
        End Try

        Post(Sub() Main.cmdPlayerMessageEdit.PerformClick())
        Assert.True(WaitUntil(Function() Application.OpenForms.OfType(Of frmPlayerMessages).Any))
        Dim Editor As frmPlayerMessages = [Get](Function() Application.OpenForms.OfType(Of frmPlayerMessages).First)
        Run(Sub()
                Editor.txtPlayerQuickMessageButton6.Text = "Hello"
                Editor.txtPlayerQuickMessage6.Text = "Hello there"
            End Sub)
        Click(Editor.cmdOK)
        Assert.True(WaitUntil(Function() Not Application.OpenForms.OfType(Of frmPlayerMessages).Any))
        ' The editor saves each quick message as number|button|text.
        Assert.Contains("6|Hello|Hello there", File.ReadAllText(modGlobal.sFolderServerCurrent & "player_quick_message.txt"))
        Click(Main.cmdPlayerMsg6)
        Assert.Equal("Hello there", [Get](Function() Main.txtPlayerMessageText.Text))

        ' A file edited by hand may hold a blank line.
        Dim sFile As String = modGlobal.sFolderServerCurrent & "player_quick_message.txt"
        ' The replacement puts an empty line in front of entry 6, as a hand edit might.
        File.WriteAllText(sFile, File.ReadAllText(sFile).Replace("6|Hello|Hello there", vbCrLf & "6|Bye|Bye now"))
        Run(Sub() modFiles.Player_Quick_Messages_Read_File())
        ' The button label is read from entry 6 even though a blank line now comes before it.
        Assert.Equal("Bye", [Get](Function() Main.cmdPlayerMsg6.Text))
        Server.Send("leave Listener")
    End Sub

End Class
