''' <summary>
''' Tests the server list: adding, selecting, editing and deleting servers through the Server menu
''' and frmServer, and the tooltip setting, all on the one program the collection fixture shares.
''' Menu items that open frmServer modally are started with Post, because Run would block until the
''' dialog closed; Fill_Server_Dialog then polls for the open dialog, fills its boxes, clicks OK and
''' waits for the tree to show the server. Each server is kept as Servers/&lt;number&gt;.txt with a
''' Server_&lt;number&gt; folder under the home folder, and the number is read from the front of its
''' tree node's text. Selecting a node fills the shared modGlobal fields that later steps and other
''' tests read.
''' </summary>
<Collection("Program")>
Public Class ServerTests

    ''' <summary>Adds a server through Server > Add Server and frmServer, as a user does.</summary>
    Public Shared Sub Add_Server(ByVal sName As String, ByVal sIP As String, ByVal sPort As String, ByVal sPassword As String)
        Post(Sub() Main.menuServerAddServer.PerformClick())
        Fill_Server_Dialog(sName, sIP, sPort, sPassword)
    End Sub

    Public Shared Sub Fill_Server_Dialog(ByVal sName As String, ByVal sIP As String, ByVal sPort As String, ByVal sPassword As String)
        ' Polls up to 10 seconds, since the dialog opens only once the posted menu click runs.
        Assert.True(WaitUntil(Function() Application.OpenForms.OfType(Of frmServer).Any))
        Dim Dialog As frmServer = [Get](Function() Application.OpenForms.OfType(Of frmServer).First)
        Run(Sub()
                Dialog.txtServerName.Text = sName
                Dialog.txtServerIP.Text = sIP
                Dialog.txtServerPort.Text = sPort
                Dialog.txtServerRconPassword.Text = sPassword
            End Sub)
        Click(Dialog.cmdOK)
        ' The tree is rebuilt once the dialog has closed.
        Assert.True(WaitUntil(Function() Server_Node(sName) IsNot Nothing))
    End Sub

    ''' <summary>Selects the server of that name in the tree, which makes it the current one.</summary>
    Public Shared Sub Select_Server(ByVal sName As String)
        Run(Sub() Main.tvMyServers.SelectedNode = Server_Node(sName))
    End Sub

    Public Shared Function Server_Node(ByVal sName As String) As TreeNode
        ' Node text has the form number - name, so the match is on the ending; nothing is returned
        ' while any frmServer is still open, which makes callers that wait on this also wait for
        ' the dialog to close.
        Return [Get](Function() Main.tvMyServers.Nodes.Cast(Of TreeNode).FirstOrDefault(Function(Node) Node.Text.EndsWith(" - " & sName) AndAlso Not Application.OpenForms.OfType(Of frmServer).Any))
    End Function

    Private Shared Function Server_Folder(ByVal sNumber As String) As String
        Return Path.Combine(ProgramFixture.Home, "RconMax", "Servers", "Server_" & sNumber)
    End Function

    <Fact>
    Public Sub Add_Server_Checks_The_Fields_Then_Writes_The_File_And_Shows_It_In_The_Tree()
        TakeMessages()
        Post(Sub() Main.menuServerAddServer.PerformClick())
        Assert.True(WaitUntil(Function() Application.OpenForms.OfType(Of frmServer).Any))
        Dim Dialog As frmServer = [Get](Function() Application.OpenForms.OfType(Of frmServer).First)
        ' Counted before OK, to prove a rejected dialog writes no file.
        Dim iFiles As Integer = Directory.GetFiles(Path.Combine(ProgramFixture.Home, "RconMax", "Servers")).Length
        Run(Sub()
                Dialog.txtServerName.Text = "Added"
                Dialog.txtServerPort.Text = "28960"
                Dialog.txtServerRconPassword.Text = "secret"
            End Sub)
        Click(Dialog.cmdOK)
        ' The missing IP is refused with one message that the watcher closes, and the dialog stays
        ' open, so Fill_Server_Dialog below fills the same dialog without another menu click.
        Assert.Equal({"You must enter a Server IP Address."}, TakeMessages())
        Assert.Equal(iFiles, Directory.GetFiles(Path.Combine(ProgramFixture.Home, "RconMax", "Servers")).Length)

        Fill_Server_Dialog("Added", "127.0.0.1", "28960", "secret")

        Dim Node As TreeNode = Server_Node("Added")
        Assert.NotNull(Node)
        ' The server's number is the first space-separated word of the node text, e.g. 3 from 3 -
        ' Added.
        Dim sNumber As String = Node.Text.Split(" "c)(0)
        Assert.Equal({"IP - 127.0.0.1", "Port - 28960", "Password - secret"}, [Get](Function() Node.Nodes.Cast(Of TreeNode).Select(Function(Child) Child.Text).ToArray))
        ' The file holds four key=value lines joined by CR LF with no line break after the last.
        Assert.Equal("ServerName=Added" & vbCrLf & "ServerIP=127.0.0.1" & vbCrLf & "ServerPort=28960" & vbCrLf & "RconPassword=secret",
                     File.ReadAllText(Path.Combine(ProgramFixture.Home, "RconMax", "Servers", sNumber & ".txt")))
        Assert.True(File.Exists(Path.Combine(Server_Folder(sNumber), "player_quick_message.txt")))
    End Sub

    <Fact>
    Public Sub Selecting_A_Server_Makes_It_Current_And_Loads_Its_Files()
        Add_Server("Selected", "127.0.0.2", "28961", "pass2")
        Dim sNumber As String = Server_Node("Selected").Text.Split(" "c)(0)
        ' The settings files are written before selecting, so the selection is what reads them.
        File.WriteAllText(Path.Combine(Server_Folder(sNumber), "lcm_settings.txt"), "port=28555" & vbCr & vbLf)
        File.WriteAllText(Path.Combine(Server_Folder(sNumber), "general_settings.txt"), "adminname=Boss" & vbCr & vbLf & "useasprefix=1" & vbCr & vbLf)

        ' A child node stands for its server.
        Run(Sub() Main.tvMyServers.SelectedNode = Server_Node("Selected").Nodes(0))

        ' Selecting a child node sets every current-server field in modGlobal, read here from the
        ' test thread.
        Assert.Equal(sNumber, modGlobal.sCurrentServerNumber)
        Assert.Equal("Selected", modGlobal.sCurrentServerName)
        Assert.Equal("127.0.0.2", modGlobal.sCurrentServerIP)
        Assert.Equal("28961", modGlobal.sCurrentServerPort)
        Assert.Equal("pass2", modGlobal.sCurrentServerRconPassword)
        Assert.EndsWith("Servers\" & sNumber & ".txt", modGlobal.sCurrentServerFileName)
        Assert.EndsWith("Servers\Server_" & sNumber & "\", modGlobal.sFolderServerCurrent)
        Assert.EndsWith("Servers\Server_" & sNumber & "\maps\", modGlobal.sFolderUserMaps)
        Assert.Equal("Selected", [Get](Function() Main.lblConnectCurrentServer.Text))
        Assert.Equal(28555, modGlobal.iLcmMyPort)
        Assert.Equal("Boss", [Get](Function() Main.txtSettingsAdminName.Text))
        Assert.True([Get](Function() Main.chkSettingsUseAdminNameAsPrefix.Checked))

        ' The top branch selects nothing.
        Run(Sub() Main.tvMyServers.SelectedNode = Main.tvMyServers.Nodes(0))
        ' The current server stays the one selected before.
        Assert.Equal("Selected", modGlobal.sCurrentServerName)
    End Sub

    <Fact>
    Public Sub Edit_Server_Rewrites_The_Current_Server_And_The_Tree()
        TakeMessages()
        ' An empty file name is what makes Edit see no selected server.
        Run(Sub() modGlobal.sCurrentServerFileName = "")
        Click(Main.menuServerEditServer)
        Assert.Equal({"You must select a server to edit."}, TakeMessages())

        Add_Server("BeforeEdit", "127.0.0.3", "28962", "pass3")
        Select_Server("BeforeEdit")
        ' Posted for the same reason as Add_Server: Edit opens frmServer modally.
        Post(Sub() Main.menuServerEditServer.PerformClick())
        Fill_Server_Dialog("AfterEdit", "127.0.0.4", "28963", "pass4")

        Assert.Null(Server_Node("BeforeEdit"))
        Assert.NotNull(Server_Node("AfterEdit"))
        Assert.Equal("AfterEdit", modGlobal.sCurrentServerName)
        Assert.Equal("127.0.0.4", modGlobal.sCurrentServerIP)
        Assert.Contains("ServerName=AfterEdit", File.ReadAllText(modGlobal.sCurrentServerFileName))
    End Sub

    <Fact>
    Public Sub Delete_Server_Removes_Its_File_Folder_And_Node_And_Clears_The_Current_Server()
        Add_Server("Deleted", "127.0.0.5", "28964", "pass5")
        Select_Server("Deleted")
        Dim sFile As String = modGlobal.sCurrentServerFileName
        Dim sFolder As String = modGlobal.sFolderServerCurrent
        TakeMessages()

        ' Returns after the watcher has answered Yes to the confirmation, so the deletion has
        ' already happened by the asserts.
        Click(Main.menuServerDeleteServer)

        Assert.Equal({"Delete the server Deleted?"}, TakeMessages())
        Assert.False(File.Exists(sFile))
        Assert.False(Directory.Exists(sFolder))
        Assert.Null(Server_Node("Deleted"))
        Assert.Equal("", modGlobal.sCurrentServerFileName)
        Assert.Equal("", modGlobal.sCurrentServerIP)

        ' With the current server cleared, a second delete is refused.
        Click(Main.menuServerDeleteServer)
        Assert.Equal({"You must select a server to delete."}, TakeMessages())
    End Sub

    <Fact>
    Public Sub Use_ToolTips_Toggles_The_Check_The_Setting_And_The_ToolTips()
        ' The form's private MyToolTip is read once, then checked after each toggle.
        Dim MainToolTip As ToolTip = DirectCast(PrivateField(Main, "MyToolTip"), ToolTip)
        Dim bBefore As Boolean = modGlobal.bUseToolTips

        Click(Main.menuSettingsUseToopTips)
        Assert.Equal(Not bBefore, modGlobal.bUseToolTips)
        Assert.Equal(Not bBefore, [Get](Function() Main.menuSettingsUseToopTips.Checked))
        Assert.Equal(Not bBefore, RconMax2.My.MySettings.Default.bUseToolTips)
        Assert.Equal(Not bBefore, [Get](Function() MainToolTip.Active))

        ' Toggling back restores the setting for the tests that follow.
        Click(Main.menuSettingsUseToopTips)
        Assert.Equal(bBefore, modGlobal.bUseToolTips)
        Assert.Equal(bBefore, [Get](Function() MainToolTip.Active))
    End Sub

End Class
