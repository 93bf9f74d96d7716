Imports Mono.Data.Sqlite

''' <summary>
''' Tests in the xUnit "Program" collection never run in parallel with one another and share that
''' collection's fixture, so state left on Main by one test is seen by the next.
''' </summary>
<Collection("Program")>
Public Class StartUpTests

    <Fact>
    Public Sub Start_Opens_The_Main_Form_Unregistered_With_Its_Language()
        ' The title and the bRegistered check below both expect the program to start in its
        ' unregistered state.
        Assert.Equal("RconMax(WW) - UnRegistered", [Get](Function() Main.Text))
        Assert.Equal("Connect to the selected server", [Get](Function() MainToolTip.GetToolTip(Main.cmdConnectConnect)))
        Assert.True([Get](Function() DirectCast(Main.menuLanguages.DropDownItems("english.max"), ToolStripMenuItem).Checked))
        ' Only the last entry of the status list is read, so the final message that startup writes
        ' must contain "Finished".
        Assert.Contains("Finished", [Get](Function() Main.lbSettingsStatusInfo.Items(Main.lbSettingsStatusInfo.Items.Count - 1).ToString))
        Assert.False(modGlobal.bRegistered)
    End Sub

    <Fact>
    Public Sub A_Language_Chosen_From_The_Menu_Is_Loaded_Over_English_Checked_And_Kept()
        ' The language file goes into the Languages folder under the fixture's home directory, so
        ' the menu rebuild below lists it under the key "test.max".
        Dim sFile As String = Path.Combine(ProgramFixture.Home, "RconMax", "Languages", "test.max")
        Using MyConnection As New SqliteConnection("Data Source=" & sFile)
            MyConnection.Open()
            ' The rows cover a tooltip, a menu text, a label text and a label on frmServer, so one
            ' file exercises each text type and a second form.
            Using MyCommand As New SqliteCommand("CREATE TABLE Language_Data (FormName, ControlName, TextType, TextValue);" &
                "INSERT INTO Language_Data VALUES ('frmRconMax', 'cmdConnectConnect', 'tooltip', 'Test tooltip')," &
                "('frmRconMax', 'menuFileExit', 'text', 'Test exit'), ('frmRconMax', 'lblLcmSettingsKickAt', 'text', 'Test label')," &
                "('frmServer', 'lblServerName', 'text', 'Test name')", MyConnection)
                MyCommand.ExecuteNonQuery()
            End Using
        End Using
        ' The menu is rebuilt through its private builder so that the file just written becomes an
        ' item.
        CallPrivate(Main, "Build_Language_Menu")

        Click([Get](Function() Main.menuLanguages.DropDownItems("test.max")))

        Assert.Equal("Test tooltip", [Get](Function() MainToolTip.GetToolTip(Main.cmdConnectConnect)))
        Assert.Equal("Test exit", [Get](Function() Main.menuFileExit.Text))
        ' The expected text ends in a colon that the stored row lacks, so label texts are expected
        ' to gain ":" when they are loaded.
        Assert.Equal("Test label:", [Get](Function() Main.lblLcmSettingsKickAt.Text))
        Assert.Equal("Test name:", Server_Dialog_Label())
        Assert.True([Get](Function() DirectCast(Main.menuLanguages.DropDownItems("test.max"), ToolStripMenuItem).Checked))
        Assert.False([Get](Function() DirectCast(Main.menuLanguages.DropDownItems("english.max"), ToolStripMenuItem).Checked))
        ' The choice must also be written to the settings, not only applied to the forms.
        Assert.Equal("test.max", RconMax2.My.MySettings.Default.sFileLanguage)

        Click([Get](Function() Main.menuLanguages.DropDownItems("english.max")))
        Assert.Equal("Connect to the selected server", [Get](Function() MainToolTip.GetToolTip(Main.cmdConnectConnect)))
        ' The language is checked here through the module variable rather than through the
        ' settings.
        Assert.Equal("english.max", modGlobal.sFileLanguage)
        ' English puts the designer's texts back.
        Assert.Equal("Exit", [Get](Function() Main.menuFileExit.Text))
        Assert.Equal("Kick At:", [Get](Function() Main.lblLcmSettingsKickAt.Text))
        Assert.Equal("Server Name:", Server_Dialog_Label())
    End Sub

    ''' <summary>Opens Add Server, reads its name label and cancels.</summary>
    Private Shared Function Server_Dialog_Label() As String
        ' The click is posted and not awaited, and the dialog is then found by polling the open
        ' forms.
        Post(Sub() Main.menuServerAddServer.PerformClick())
        Assert.True(WaitUntil(Function() Application.OpenForms.OfType(Of frmServer).Any))
        Dim Dialog As frmServer = [Get](Function() Application.OpenForms.OfType(Of frmServer).First)
        Dim sText As String = [Get](Function() Dialog.lblServerName.Text)
        Click(Dialog.cmdCancel)
        ' The dialog must be fully closed before returning, so a later call does not pick up a
        ' stale frmServer.
        Assert.True(WaitUntil(Function() Not Application.OpenForms.OfType(Of frmServer).Any))
        Return sText
    End Function

    <Fact>
    Public Sub Settings_Saved_And_Read_Again_Keep_Values_The_Program_Only_Read()
        ' Saving and then reloading forces the settings through their store, so the asserts below
        ' see only values that survived that round trip.
        Run(Sub()
                RconMax2.My.MySettings.Default.Save()
                RconMax2.My.MySettings.Default.Reload()
            End Sub)
        Assert.Equal("english.max", RconMax2.My.MySettings.Default.sFileLanguage)
        Assert.Equal(Color.White, RconMax2.My.MySettings.Default.ColourDataCleanBG)
    End Sub

    ''' <summary>
    ''' The tooltip is held in the private field MyToolTip of Main, so it is read by reflection.
    ''' </summary>
    Private ReadOnly Property MainToolTip As ToolTip
        Get
            Return DirectCast(PrivateField(Main, "MyToolTip"), ToolTip)
        End Get
    End Property

End Class
