' Part of the main form's code: it resets the screen to defaults, builds and applies languages,
' and keeps the list of servers. Languages come from the .max files in the language folder; a
' click loads English and then the chosen file, and each load writes the Language_Data rows for
' this form into the controls and menu items of matching name. Servers come from the numbered .txt
' files in the server folder, which Build_Server_List_Tree turns into a tree whose first node is a
' fixed top branch. Selecting a node parses the tree text back into the sCurrentServer fields and
' loads that server's files, and add, edit and delete end by rebuilding the tree.
Imports System.IO
Imports System.Management

Partial Public Class frmRconMax
    Inherits Form

#Region "Disable - Enable Controls on Screen"

    ''' <summary>
    ''' Disabling a group box also disables every control inside it, so these three settings switch
    ''' whole sections of the form on or off by bRegistered.
    ''' </summary>
    Private Sub Enable_Registered_Items()
        If bRegistered Then
            gbLcmSettingsBindChecker.Enabled = True
            gbFileViewer.Enabled = True
            gbFtp.Enabled = True
        Else
            gbLcmSettingsBindChecker.Enabled = False
            gbFileViewer.Enabled = False
            gbFtp.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the form back to its starting state: clears tables and grids, restores options from the
    ''' shared fields that hold saved choices, and empties the server and game type fields. Where a
    ''' shared flag mirrors a checkbox, both are reset together.
    ''' </summary>
    Private Sub Set_Up_Controls()

        '------------------------------------------------------------------------------------------
        ' Text Boxes
        '------------------------------------------------------------------------------------------

        DC.ReSet_All()
        '-------------------------------------------------------------------------
        ' Land Black Chat Reader Data Collectors set all fields
        '-------------------------------------------------------------------------

        iPbuconLogLastRow = 0

        dtLcmChat.Clear()
        dtLcmPlayers.Clear()
        ' Gives the emptied tables their columns and the players grid its 64 slots.
        Set_Up_Lcm_Data_Grids()
        ' Menu ticks and checkboxes here are restored from the shared flags rather than cleared,
        ' so saved choices survive the reset.
        menuLcmHidePbucon.Checked = bLcmHidePbucon
        menuLcmAutoCheckIp.Checked = bLcmAutoCheckIp

        With txtLcmMyIP
            .Text = sLcmMyIp
        End With

        ' The port box is emptied, locked against typing and given the clean-data colour.
        With txtLcmMyPort
            .Enabled = False
            .Text = ""
            .BackColor = MyColourDataCleanText
        End With

        '-------------------------------------------------------------------------
        ' Land  Black Players Update Timer to Stop at the start
        '-------------------------------------------------------------------------

        tmrPlayerUpdate.Enabled = False
        ' The update timer has just been stopped; the display options, the auto-update box and its
        ' interval are then restored from their saved values, and the player buttons are enabled.
        chkPlayerFullDataRow.Checked = bPlayerShowFullData
        chkPlayerNameNoColour.Checked = bPlayerNameNoColour
        chkPlayersGUID.Checked = bPlayerShowGUID
        cmbPlayerListAutoUpdateInterval.Text = CStr(iPlayerListUpdateInterval)
        chkAutoUpdatePlayerList.Checked = bPlayerListAutoUpdate
        cmbPlayerListAutoUpdateInterval.Enabled = True
        cmdPlayerMessageSend.Enabled = True
        cmdPlayerBan.Enabled = True
        cmdPlayerTempBan.Enabled = True
        cmdPlayerKick.Enabled = True
        cmdPlayersGet.Enabled = True
        ' Unbinding the grid empties the player list shown.
        dgvPlayers.DataSource = Nothing
        ' The group title carries a count such as "(12/32)". Everything from the first "(" on is
        ' cut and "(0/0)" put back: "Players (12/32)" finds "(" at 9, keeps the first 8
        ' characters, trims to "Players" and becomes "Players (0/0)". A title with no "(" just
        ' gets " (0/0)" appended.
        If InStr(gbPlayers.Text, "(") > 0 Then

            gbPlayers.Text = Mid(gbPlayers.Text, 1, InStr(gbPlayers.Text, "(") - 1).Trim & " (0/0)"
        Else
            gbPlayers.Text = gbPlayers.Text & " (0/0)"
        End If

        '-------------------------------------------------------------------------
        ' Set the Quick Buttons Back to Default Naming
        '-------------------------------------------------------------------------
        With cmdPlayerMsg0
            ' The eight quick message buttons get numbered captions, "Button 1" to "Button 8" for
            ' cmdPlayerMsg0 to cmdPlayerMsg7.
            .Text = "Button 1"
        End With
        With cmdPlayerMsg1
            .Text = "Button 2"
        End With
        With cmdPlayerMsg2
            .Text = "Button 3"
        End With
        With cmdPlayerMsg3
            .Text = "Button 4"
        End With
        With cmdPlayerMsg4
            .Text = "Button 5"
        End With
        With cmdPlayerMsg5
            .Text = "Button 6"
        End With
        With cmdPlayerMsg6
            .Text = "Button 7"
        End With
        With cmdPlayerMsg7
            .Text = "Button 8"
        End With
        '-------------------------------------------------------------------------
        ' Clear Maps Rotation Stuff
        '-------------------------------------------------------------------------

        dgvMapsRotation.Rows.Clear()
        ' Choosing the first game type needs the list to hold at least one item; setting index 0
        ' on an empty list throws.
        With lstMapsGameType
            .SelectedIndex = 0
        End With
        With txtMapsRotationLength
            ' An empty rotation is shown as length 0 on green.
            .BackColor = Color.Green
            .Text = CStr(0)
        End With

        ' Next map announcing is restored from its saved flag and frequency, not cleared.
        chkMapsAnnounceNextMap.Checked = bNextMapAnnounce
        cmbNextMapAnnounceFreq.Text = CStr(iNextMapAnnounceFreq)
        '-------------------------------------------------------------------------
        ' Clear the Server Info From the Server INI File
        '-------------------------------------------------------------------------
        With txtConnectMessage
            ' Every field showing the server's general settings is emptied, so nothing from the
            ' previous server remains on screen.
            .Text = ""
        End With
        With txtConnectMessageResponce
            .Text = ""
        End With
        With txtServerGenPbVer
            .Text = ""
        End With
        With txtServerGenProtocol
            .Text = ""
        End With
        With txtServerGenAdmin
            .Text = ""
        End With
        With txtServerGenEmail
            .Text = ""
        End With
        With txtServerGenGameName
            .Text = ""
        End With
        With txtServerGenGameType
            .Text = ""
        End With
        With txtServerGenHostName
            .Text = ""
        End With
        With txtServergenLocation
            .Text = ""
        End With
        With txtServerGenMap
            .Text = ""
        End With
        With txtServerGenMaxClients
            .Text = ""
        End With
        With txtServerGenMaxPing
            .Text = ""
        End With
        With txtServerGenMaxRate
            .Text = ""
        End With
        With txtServerGenMinPing
            .Text = ""
        End With
        With txtServerGenPrivateClients
            .Text = ""
        End With
        With txtServerGenPrivatePassword
            .Text = ""
        End With
        With txtServerGenServerPassword
            .Text = ""
        End With
        With txtServerGenShortVer
            .Text = ""
        End With
        With txtServerGentTempBanDuration
            .Text = ""
        End With
        With txtServerGenWebSite
            .Text = ""
        End With
        With txtServerGenConnectTimeOut
            .Text = ""
        End With
        With txtServerGenTimeOut
            .Text = ""
        End With
        With txtServerGenReConnectLimit
            .Text = ""
        End With
        With txtServerGenPublicClients
            .Text = ""
        End With
        '-------------------------------------------------------------------------
        ' Clear the Server Info Drop Down Boxed
        '-------------------------------------------------------------------------
        With cmbServerGenVoiceQuality
            ' The voice quality box shows "0" rather than being left empty.
            .Text = "0"
        End With

        '-------------------------------------------------------------------------
        ' Clear the Server Info Checkboxes from the Form
        '-------------------------------------------------------------------------
        With chkServerGenPure
            ' All server option checkboxes start unchecked.
            .Checked = False
        End With
        With chkServerGenAllowAnonymous
            .Checked = False
        End With
        With chkServerGenDisableClientConsole
            .Checked = False
        End With

        With chkServerGenFloodProtect
            .Checked = False
        End With

        With chkServerGenAllowKillCam
            .Checked = False
        End With
        With chkServerGenAllowVote
            .Checked = False
        End With
        With chkServerGenAntiLag
            .Checked = False
        End With
        With chkServerGenTeamBalance
            .Checked = False
        End With
        With chkServerGenVoice
            .Checked = False
        End With

        '-------------------------------------------------------------------------
        ' Clear the Server Info Radio Buttons from the Form
        '-------------------------------------------------------------------------

        With rbServerGenFriendlyFileShared
            ' All seven radio buttons are cleared, so neither the friendly fire nor the spectate
            ' group has a choice selected until settings are loaded again.
            .Checked = False
        End With

        With rbServerGenFriendlyFireNormal
            .Checked = False
        End With

        With rbServerGenFriendlyFireOff
            .Checked = False
        End With

        With rbServerGenFriendlyFireReflective
            .Checked = False
        End With

        With rbServerGenSpectateFree
            .Checked = False
        End With

        With rbServerGenSpectateOff
            .Checked = False
        End With

        With rbServerGenSpectateTeam
            .Checked = False
        End With
        '-------------------------------------------------------------------------
        ' Clear Gametype text boxes
        '-------------------------------------------------------------------------
        With txtGameTypeDmGlobalBattleChatterProbability
            ' The settings of each game type are emptied, the mode-specific combo boxes included.
            .Text = ""
        End With
        With txtGameTypeDmNumberOfLives
            .Text = ""
        End With
        With txtGameTypeDmPlayerRespawnDelay
            .Text = ""
        End With
        With txtGameTypeDmRoundLimit
            .Text = ""
        End With
        With txtGameTypeDmScoreLimit
            .Text = ""
        End With
        With txtGameTypeDmTimeLimit
            .Text = ""
        End With
        With txtGameTypeDmWaveRespawnDelay
            .Text = ""
        End With
        With txtGameTypeTdmGlobalBattleChatterProbability
            .Text = ""
        End With
        With txtGameTypeTdmNumberOfLives
            .Text = ""
        End With
        With txtGameTypeTdmPlayerRespawnDelay
            .Text = ""
        End With
        With txtGameTypeTdmRoundLimit
            .Text = ""
        End With
        With txtGameTypeTdmScoreLimit
            .Text = ""
        End With
        With txtGameTypeTdmTimeLimit
            .Text = ""
        End With
        With txtGameTypeTdmWaveRespawnDelay
            .Text = ""
        End With
        With txtGameTypeDomGlobalBattleChatterProbability
            .Text = ""
        End With
        With txtGameTypeDomNumberOfLives
            .Text = ""
        End With
        With txtGameTypeDomPlayerRespawnDelay
            .Text = ""
        End With
        With txtGameTypeDomRoundLimit
            .Text = ""
        End With
        With txtGameTypeDomScoreLimit
            .Text = ""
        End With
        With txtGameTypeDomTimeLimit
            .Text = ""
        End With
        With txtGameTypeDomWaveRespawnDelay
            .Text = ""
        End With
        With txtGameTypeKothGlobalBattleChatterProbability
            .Text = ""
        End With
        With txtGameTypeKothNumberOfLives
            .Text = ""
        End With
        With txtGameTypeKothPlayerRespawnDelay
            .Text = ""
        End With
        With txtGameTypeKothRoundLimit
            .Text = ""
        End With
        With txtGameTypeKothScoreLimit
            .Text = ""
        End With
        With txtGameTypeKothTimeLimit
            .Text = ""
        End With
        With txtGameTypeKothWaveRespawnDelay
            .Text = ""
        End With
        With txtGameTypeSdGlobalBattleChatterProbability
            .Text = ""
        End With
        With txtGameTypeSdNumberOfLives
            .Text = ""
        End With
        With txtGameTypeSdPlayerRespawnDelay
            .Text = ""
        End With
        With txtGameTypeSdRoundLimit
            .Text = ""
        End With
        With txtGameTypeSdScoreLimit
            .Text = ""
        End With
        With txtGameTypeSdTimeLimit
            .Text = ""
        End With
        With txtGameTypeSdWaveRespawnDelay
            .Text = ""
        End With

        With txtGameTypeSdRoundSwitch
            .Text = ""
        End With

        With cmbGameTypeSdMultiBomb
            .Text = ""
        End With

        With txtGameTypeSdPlantTime
            .Text = ""
        End With

        With txtGameTypeSdBombTimer
            .Text = ""
        End With

        With txtGameTypeSdDefuseTime
            .Text = ""
        End With

        With txtGameTypeSabNumberOfLives
            .Text = ""
        End With

        With txtGameTypeSabGlobalBattleChatterProbability
            .Text = ""
        End With
        With txtGameTypeSabPlayerRespawnDelay
            .Text = ""
        End With
        With txtGameTypeSabRoundLimit
            .Text = ""
        End With
        With txtGameTypeSabScoreLimit
            .Text = ""
        End With
        With txtGameTypeSabTimeLimit
            .Text = ""
        End With
        With txtGameTypeSabWaveRespawnDelay
            .Text = ""
        End With

        With txtGameTypeSabRoundSwitch
            .Text = ""
        End With

        With cmbGameTypeSabHotPotato
            .Text = ""
        End With

        With txtGameTypeSabPlantTime
            .Text = ""
        End With

        With txtGameTypeSabBombTimer
            .Text = ""
        End With

        With txtGameTypeSabDefuseTime
            .Text = ""
        End With

        With txtGameTypeCtfNumberOfLives
            .Text = ""
        End With

        With txtGameTypeCtfGlobalBattleChatterProbability
            .Text = ""
        End With
        With txtGameTypeCtfPlayerRespawnDelay
            .Text = ""
        End With
        With txtGameTypeCtfRoundLimit
            .Text = ""
        End With
        With txtGameTypeCtfScoreLimit
            .Text = ""
        End With
        With txtGameTypeCtfTimeLimit
            .Text = ""
        End With
        With txtGameTypeCtfWaveRespawnDelay
            .Text = ""
        End With
        With txtGameTypeCtfRoundSwitch
            .Text = ""
        End With

        With cmbGameTypeCtfEnemyCarrier
            .Text = ""
        End With

        With txtGameTypeCtfFlagRespawnTime
            .Text = ""
        End With

        With txtGameTypeCtfIdleFlagReturnTime
            .Text = ""
        End With

        With txtGameTypeCtfTouchReturn
            .Text = ""
        End With

        With txtGameTypeTwarBattleChatter
            .Text = ""
        End With
        With txtGameTypeTwarCaptureAccelBonus
            .Text = ""
        End With
        With txtGameTypeTwarCaptureAccelLimit
            .Text = ""
        End With
        With txtGameTypeTwarCaptureTime
            .Text = ""
        End With
        With txtGameTypeTwarFinalFlightFlagRespawnPenalty
            .Text = ""
        End With
        With txtGameTypeTwarFinalFlightTimeLimit
            .Text = ""
        End With
        With txtGameTypeTwarMartillery
            .Text = ""
        End With
        With txtGameTypeTwarMblitzriegTime
            .Text = ""
        End With
        With txtGameTypeTwarMdogs
            .Text = ""
        End With
        With txtGameTypeTwarMflagCap
            .Text = ""
        End With
        With txtGameTypeTwarMkamikaze
            .Text = ""
        End With
        With txtGameTypeTwarMkillPlayer
            .Text = ""
        End With
        With txtGameTypeTwarMmax
            .Text = ""
        End With
        With txtGameTypeTwarMmaxMultiplier
            .Text = ""
        End With
        With txtGameTypeTwarMmultiplierBonus
            .Text = ""
        End With
        With txtGameTypeTwarMmultiplierBonusLimit
            .Text = ""
        End With
        With txtGameTypeTwarMradar
            .Text = ""
        End With
        With txtGameTypeTwarNeutralFlagLockTime
            .Text = ""
        End With
        With txtGameTypeTwarNoOfLives
            .Text = ""
        End With
        With txtGameTypeTwarRoundLimit
            .Text = ""
        End With
        With txtGameTypeTwarRoundSwitch
            .Text = ""
        End With
        With txtGameTypeTwarScoreLimit
            .Text = ""
        End With
        With txtGameTypeTwarSecondaryInfluencerBonus
            .Text = ""
        End With

        With cmbGameTypeTwarShowEnemyCount
            .Text = ""
        End With

        With txtGameTypeTwarSpawnPointFacingAngle
            .Text = ""
        End With

        With txtGameTypeTwarTimeLimit
            .Text = ""
        End With
        With cmbGameTypeTwarMenabled
            .Text = ""
        End With

        With txtLcmMyPort
            .Text = ""
        End With
        '------------------------------------------------------------------------------------------
        ' Text Boxes on Screen
        '------------------------------------------------------------------------------------------

        With txtLcmMessagesQuickMessage
            ' The quick message text is emptied.
            .Text = ""
        End With

        With chkPbListUpdates
            ' Setting Checked raises CheckedChanged only when the value changes, so the shared
            ' flag is set here as well; with an already unchecked box no handler would run and
            ' bLcmAddUpdates could keep its old value.
            .Checked = False
            bLcmAddUpdates = False
        End With

        With chkLcmWhisper
            .Checked = False
            ' Besides being unchecked, the whisper box takes the background colour of its group
            ' box, and bLcmWhisper is reset with it.
            .BackColor = gbLcmQuickMessage.BackColor
            bLcmWhisper = False
        End With

        With pbLcmAdditionalPlayersUpdates
            ' The progress bar goes back to its lowest value.
            .Value = .Minimum
        End With

        With txtLcmBadWords
            .Text = ""
        End With
        With txtLcmGoodWords
            .Text = ""
        End With
        With txtLcmSettingsArchiveDelim
            ' The archive delimiter defaults to a single pipe character.
            .Text = "|"
        End With
        With txtLcmSettingsGreeting
            .Text = ""
        End With
        With txtLcmSettingsKickReason
            .Text = ""
        End With
        With tbLcmSettingsReadFreq
            ' The trackbar and the text box that show the read frequency are both set to 10, so
            ' the two agree.
            .Value = 10
        End With
        With txtLcmSettingsLogReadFreq
            .Text = "10"
        End With
        With txtLcmSettingsWarning
            .Text = ""
        End With
        With txtLcmSettingsWarningFinal
            .Text = ""
        End With
        With chkLcmSettingsArchiveChat
            .Checked = False
        End With
        With rbLcmBindCheckerOff
            ' The bind checker starts switched off.
            .Checked = True
        End With

        ' The kick and warn thresholds default to 5 and 1, and the kick type to
        ' rbLcmSettingsCwKickTypeKick.
        With cmbLcmSettingsKickAt
            .Text = "5"
        End With

        With cmbLcmSettingsWarnAt
            .Text = "1"
        End With

        With rbLcmSettingsCwKickTypeKick
            .Checked = True
        End With

        With chkLcmSettingsArchiveChat
            .Checked = False
        End With

        With chkLcmSettingsCheckChat
            ' The remaining chat settings options start unchecked.
            .Checked = False
        End With

        With chkLcmSettingsCheckConsoleChat
            .Checked = False
        End With

        With chkLcmSettingsExactMatxgGoodWords
            .Checked = False
        End With

        With chkLcmSettingsPbScreenshotMessage
            .Checked = False
        End With

        With chkLcmSettingsRemoveClanTag
            .Checked = False
        End With

        With chkLcmSettingsRemoveDupeChar
            .Checked = False
        End With

        With chkLcmSettingsRemoveSpaces
            .Checked = False
        End With

        With chkLcmSettingsUseBI
            .Checked = False
        End With
        With chkLcmSettingsUseCW
            .Checked = False
        End With
        With chkLcmSettingsUseGood
            .Checked = False
        End With
        With chkLcmSettingsUseKI
            .Checked = False
        End With
        With chkLcmSettingsUseOW
            .Checked = False
        End With

        With chkLcmSettingsUseTI
            .Checked = False
        End With

        With txtSettingsAdminName
            ' The admin name and its prefix option are cleared in both the controls and the shared
            ' fields sAdminName and bAdminNameUseAsPrefix.
            .Text = ""
            sAdminName = ""
        End With
        With chkSettingsUseAdminNameAsPrefix
            .Checked = False
            bAdminNameUseAsPrefix = False
        End With
        '-------------------------------------------------------------------------
        ' Clear the ra player list names
        '-------------------------------------------------------------------------
        With dtRaPlayers
            ' Only the rows are removed; the table keeps its columns.
            .Rows.Clear()
        End With

    End Sub

    ''' <summary>
    ''' The clicked file becomes the language, kept in sFileLanguage and My.Settings. English is
    ''' loaded first and the chosen file on top of it, as frmRconMax_Load does.
    ''' </summary>
    Private Sub LanguageMenu_OnClick(sender As Object, e As EventArgs)
        ' Name holds the file name with its extension, as set in Build_Language_Menu, so it can be
        ' compared with "english.max" and joined to the folder path.
        Dim MyMenuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)

        sFileLanguage = MyMenuItem.Name
        My.Settings.sFileLanguage = sFileLanguage

        ' Load_Language skips null and empty texts, so loading English first leaves English
        ' wording on any control the chosen file has no text for. When English is the choice it is
        ' loaded only once.
        If sFileLanguage <> "english.max" Then Call Load_Language(sFolderLanguage & "english.max")
        Call Load_Language(sFolderLanguage & sFileLanguage)

        ' The loop variable's type needs every entry in menuLanguages to be a ToolStripMenuItem,
        ' as Build_Language_Menu creates; only the clicked item ends up checked.
        For Each MyItem As ToolStripMenuItem In menuLanguages.DropDownItems
            MyItem.Checked = MyItem Is MyMenuItem
        Next
    End Sub

    ''' <summary>
    ''' One item under the Languages menu for each .max file in the language folder, named after
    ''' the file. The current language is checked.
    ''' </summary>
    Private Sub Build_Language_Menu()
        Dim MyMenuItem As ToolStripMenuItem

        ' Old items are removed first so a rebuild does not duplicate entries. The display text
        ' drops the extension, "english" for english.max, while Name keeps the full file name.
        menuLanguages.DropDownItems.Clear()
        For Each sFile As String In Directory.GetFiles(sFolderLanguage, "*.max")
            MyMenuItem = New ToolStripMenuItem(Path.GetFileNameWithoutExtension(sFile), Nothing, AddressOf LanguageMenu_OnClick)
            MyMenuItem.Name = Path.GetFileName(sFile)
            ' The check compares the full file name with sFileLanguage, which holds the name in
            ' the same form.
            MyMenuItem.Checked = MyMenuItem.Name = sFileLanguage
            menuLanguages.DropDownItems.Add(MyMenuItem)
        Next
    End Sub

    ''' <summary>
    ''' Reads this form's rows from Language_Data and applies each TextValue to the control or menu
    ''' item of that name, after the pattern of frmServer.Load_Language: "tooltip" rows set the
    ''' tooltip, other rows the Text, and labels get a colon. Null or empty values are skipped.
    ''' </summary>
    Private Sub Load_Language(ByVal sDataBasePath As String)
        Dim sControlName As String = ""
        Dim sTextType As String = ""
        Dim sTextValue As String = ""
        Dim MenuItems As New List(Of ToolStripItem)

        ' Menu items are not in Me.Controls, so the items of the four strips, with every nested
        ' drop-down item, are gathered first for the name lookup below.
        For Each MyStrip As ToolStrip In New ToolStrip() {msMax, ssMax, MenuCtxtNotify, MenuMapsPic}
            MenuItems.AddRange(All_Menu_Items(MyStrip.Items))
        Next

        ' Open_Database and Close_Database bracket the query; MyCommand and MyDataReader are
        ' shared fields, not locals.
        Open_Database(sDataBasePath)

        Try
            ' OleDb matches parameters by position, so the single ? takes Me.Name; the "@FormName"
            ' label plays no part in matching.
            MyCommand = New OleDb.OleDbCommand("SELECT ControlName, TextType, TextValue FROM Language_Data WHERE FormName = ?", MyConnection)
            MyCommand.Parameters.AddWithValue("@FormName", Me.Name)
            MyDataReader = MyCommand.ExecuteReader

            While MyDataReader.Read = True
                If IsDBNull(MyDataReader.Item("TextValue")) Then Continue While
                ' "<CR>" in stored text becomes a line break. Rows with a null or empty TextValue
                ' are skipped, so the control keeps its current text.
                sTextValue = CStr(MyDataReader.Item("TextValue")).Replace("<CR>", ControlChars.NewLine)
                If sTextValue = "" Then Continue While
                sControlName = CStr(MyDataReader.Item("ControlName"))
                sTextType = CStr(MyDataReader.Item("TextType"))

                ' Find with True also searches nested containers, so controls inside group boxes
                ' and panels are reached; a name that matches nothing gives an empty array and is
                ' ignored.
                For Each c As Control In Me.Controls.Find(sControlName, True)
                    If sTextType = "tooltip" Then
                        MyToolTip.SetToolTip(c, sTextValue)
                    ElseIf TypeOf c Is Label Then
                        c.Text = sTextValue & ":"
                    Else
                        c.Text = sTextValue
                    End If
                Next

                ' One row can set both a control and a menu item when they share a name.
                For Each MyItem As ToolStripItem In MenuItems.Where(Function(Item) Item.Name = sControlName)
                    If sTextType = "tooltip" Then
                        MyItem.ToolTipText = sTextValue
                    Else
                        MyItem.Text = sTextValue
                    End If
                Next
            End While
            MyDataReader.Close()
        Catch ex As Exception
            ' A missing table or an unreadable row ends the load; the texts already set stay.
            If MyDataReader IsNot Nothing Then MyDataReader.Close()
        End Try

        ' The user's tooltip choice is applied again after the tooltips have been set.
        MyToolTip.Active = bUseToolTips

        Close_Database()
    End Sub

    ''' <summary>
    ''' These items and every item of their drop-downs, for Load_Language.
    ''' </summary>
    Private Function All_Menu_Items(ByVal Items As ToolStripItemCollection) As List(Of ToolStripItem)
        ' Depth first: each item is added before its drop-down items, so a File menu holding Open
        ' and Exit yields File, Open, Exit. Separators and other plain items are kept; only
        ' drop-down items are descended into.
        Dim MyItems As New List(Of ToolStripItem)

        For Each MyItem As ToolStripItem In Items
            MyItems.Add(MyItem)
            If TypeOf MyItem Is ToolStripDropDownItem Then MyItems.AddRange(All_Menu_Items(DirectCast(MyItem, ToolStripDropDownItem).DropDownItems))
        Next
        Return MyItems
    End Function

    ''' <summary>
    ''' The one way out of the program: keeps the window size, place and splitter, stops PBUCON,
    ''' closes the socket and the data file, then exits. FormClosing lets only this exit through.
    ''' </summary>
    Private Sub menuFileExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFileExit.Click
        ' Size, location and splitter distance are stored before anything is shut down.
        My.Settings.frmRconMaxSize = Me.Size
        My.Settings.frmRconMaxPoint = Me.Location
        My.Settings.scConnectSplitterDistance = scConnect.SplitterDistance

        ' Shutdown order is PBUCON first, then the socket, then the data file, and only then
        ' Application.Exit.
        Kill_PBUCON()
        Socket_Close_Connection()
        Close_DataFile_Database()

        Application.Exit()
    End Sub

#End Region

#Region "Servers"

    ''' <summary>
    ''' Makes the chosen server the current one. An IP, Port or Password node stands for its server,
    ''' and the top branch selects nothing. PBUCON of the previous server is stopped, then this
    ''' server's files are loaded as their own loaders and buttons load them.
    ''' </summary>
    Private Sub tvMyServers_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMyServers.AfterSelect
        Const sProcName As String = "Select Server"
        Dim sMsg As String = ""
        Dim sErr As String = ""
        Dim oServerNode As TreeNode = e.Node
        Dim sValue As String

        On Error GoTo ERROR_OUT

        ' A child node (IP, Port or Password) is replaced by its parent. Index 0 is the top branch
        ' that Build_Server_List_Tree adds first, so selecting it changes nothing.
        If oServerNode.Parent IsNot Nothing Then oServerNode = oServerNode.Parent
        If oServerNode.Index = 0 Then Exit Sub

        ' The previous server's PBUCON is stopped before any current-server field changes.
        Kill_PBUCON()

        ' The node reads "N - Name", and its children "IP - x", "Port - x" and "Password - x".
        sCurrentServerNumber = Mid(oServerNode.Text, 1, InStr(oServerNode.Text, " - ") - 1)
        ' For "3 - Alpha", InStr gives 2, so the number is Mid(text, 1, 1) = "3" and the name
        ' starts at 2 + 3 = 5, giving "Alpha". A text without " - " makes InStr return 0, Mid gets
        ' length -1 and throws, which lands in ERROR_OUT.
        sCurrentServerName = Mid(oServerNode.Text, InStr(oServerNode.Text, " - ") + 3)
        For Each oChild As TreeNode In oServerNode.Nodes
            ' Child texts split the same way: the part before " - " picks the field and the rest
            ' is its value, so "Port - 1234" sets sCurrentServerPort to "1234". Other labels are
            ' ignored.
            sValue = Mid(oChild.Text, InStr(oChild.Text, " - ") + 3)
            Select Case Mid(oChild.Text, 1, InStr(oChild.Text, " - ") - 1)
                Case "IP"
                    sCurrentServerIP = sValue
                Case "Port"
                    sCurrentServerPort = sValue
                Case "Password"
                    sCurrentServerRconPassword = sValue
            End Select
        Next

        ' The paths are built from the number and must be set before the loaders below use them;
        ' for number 3 they are "3.txt" and "Server_3\" under sFoldersServer, with "maps\" inside
        ' the latter.
        sCurrentServerFileName = sFoldersServer & sCurrentServerNumber & ".txt"
        sFolderServerCurrent = sFoldersServer & "Server_" & sCurrentServerNumber & "\"
        sFolderUserMaps = sFolderServerCurrent & "maps\"
        lblConnectCurrentServer.Text = sCurrentServerName

        ' The settings files are read first, then four button handlers are called directly with
        ' this form as sender, reloading the message, bad word, good word and Ra lists as a click
        ' on each would.
        LCM_Settings_Read_File()
        General_Settings_Read_File()
        Player_Quick_Messages_Read_File()
        cmdMessagesLoadMessageFile_Click(Me, e)
        cmdLcmBadWordsReload_Click(Me, e)
        cmdLcmGoodWordsReload_Click(Me, e)
        cmdRaLoad_Click(Me, e)

        Exit Sub

ERROR_OUT:

        ' Any error during selection is logged with its number and text and then shown to the
        ' user; fields set before the error keep their new values.
        sErr = "ERROR - " & Err.Number & " " & Err.Description
        Write_To_Error_Log(sProcName, sErr, sMsg)

        sMsg = "There was an error during the " & sProcName & " process."
        sMsg = sMsg & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sMsg = sMsg & vbNewLine & "You may also go to the support " & sAppName & " forum for help."

        MsgBox(sMsg, MsgBoxStyle.Exclamation, sAppName)

    End Sub

    Private Sub menuServerAddServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuServerAddServer.Click
        ' sServerMaintenance tells frmServer which mode to open in; ShowDialog blocks until that
        ' form closes, and the tree is rebuilt afterwards to show the change.
        sServerMaintenance = "ADD"
        frmServer.ShowDialog()
        Build_Server_List_Tree()
    End Sub

    Private Sub menuServerEditServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuServerEditServer.Click
        ' An empty sCurrentServerFileName means no server is selected, as after a delete.
        If sCurrentServerFileName.Length = 0 Then
            MsgBox("You must select a server to edit.", MsgBoxStyle.Exclamation, sAppName)
            Exit Sub
        End If
        sServerMaintenance = "EDIT"
        frmServer.ShowDialog()
        ' The label is refreshed in case the edit renamed the current server.
        lblConnectCurrentServer.Text = sCurrentServerName
        Build_Server_List_Tree()
    End Sub

    ''' <summary>
    ''' Deletes the current server's file and its Server_n folder, since Create_Server_File reuses
    ''' the lowest free number and a kept folder would hand its settings to the next server added.
    ''' </summary>
    Private Sub menuServerDeleteServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuServerDeleteServer.Click
        If sCurrentServerFileName.Length = 0 Then
            MsgBox("You must select a server to delete.", MsgBoxStyle.Exclamation, sAppName)
            Exit Sub
        End If
        ' Any answer but Yes cancels.
        If MsgBox("Delete the server " & sCurrentServerName & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, sAppName) <> MsgBoxResult.Yes Then Exit Sub

        File.Delete(sCurrentServerFileName)
        ' The server file goes first, then the folder with all its contents.
        If Directory.Exists(sFolderServerCurrent) Then Directory.Delete(sFolderServerCurrent, True)

        ' All current-server fields are reset so edit and delete see no selection; the number
        ' becomes "?".
        sCurrentServerNumber = "?"
        sCurrentServerFileName = ""
        sCurrentServerName = ""
        sCurrentServerIP = ""
        sCurrentServerPort = ""
        sCurrentServerRconPassword = ""
        sFolderServerCurrent = ""
        lblConnectCurrentServer.Text = "Choose A Server"

        Build_Server_List_Tree()
    End Sub

    Private Sub menuSettingsUseToopTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSettingsUseToopTips.Click
        ' The flag is flipped, shown on the menu, saved to My.Settings and applied to MyToolTip at
        ' once.
        bUseToolTips = Not bUseToolTips
        menuSettingsUseToopTips.Checked = bUseToolTips
        My.Settings.bUseToolTips = bUseToolTips
        MyToolTip.Active = bUseToolTips
    End Sub

    Private Sub sslRconMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sslRconMax.Click
        ' Opens the address with the system's default handler.
        System.Diagnostics.Process.Start(sRconMaxWebAddress)
    End Sub

    Private Sub sslSponsor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sslSponsor.Click
        System.Diagnostics.Process.Start(sSponsorsWebAddress)
    End Sub

#End Region

#Region "Build Server Tree List"

    ''' <summary>
    ''' Rebuilds the tree from the numbered .txt files, making sure each server has its quick
    ''' messages file, auto-connect file, maps folder and maps file, then adds one node per
    ''' ServerName line with its IP, Port and Password children.
    ''' </summary>
    Private Sub Build_Server_List_Tree()

        Dim sLocation As String = "Build Server List Tree"
        Dim sTempError As String = ""
        Dim sTempDump As String = ""

        On Error GoTo Error_Handler
        '-----------------------------------------------------------------------------------------
        ' Check the My Servers Folder and display them in a Tree Vie
        '-----------------------------------------------------------------------------------------

        Dim sFiles() As String
        Dim sFile As String
        Dim sFileType As String = ""
        Dim sFileName As String = ""
        Dim sText As String = ""
        Dim sData() As Object
        Dim sGameType As String = ""
        Dim sServerName As String = ""
        Dim iNode As Integer
        Dim i As Integer
        Dim s As String

        ' The top branch is added right after clearing, so it always sits at index 0, the index
        ' tvMyServers_AfterSelect ignores.
        tvMyServers.Nodes.Clear()

        '------------------------------------------------------------------------------------------
        ' Add Top Branch
        '------------------------------------------------------------------------------------------

        tvMyServers.Nodes.Add(gbConnectMyServers.Text)

        '------------------------------------------------------------------------------------------
        ' Check to see if there is a config file to read
        '------------------------------------------------------------------------------------------

        sFiles = Directory.GetFiles(sFoldersServer)
        ' Files are visited in the order Directory.GetFiles returns them, and server nodes are
        ' added in that same order.
        For Each sFile In sFiles

            ' InStrRev gives a 1-based position, so Remove(0, pos) drops everything up to and
            ' including the last dot. For "...\3.txt" the type is "txt" and the name is "3.txt",
            ' on any system's separator, then "3" once the extension is replaced. With no dot,
            ' InStrRev returns 0 and the whole path is kept as the type, so the file is skipped below.
            sFileType = sFile.Remove(0, InStrRev(sFile, "."))
            sFileName = Path.GetFileName(sFile)

            sFileName = sFileName.Replace("." & sFileType, "")

            If IsNumeric(sFileName) And (sFileType = "txt") Then

                ' sFoldersServerName and sFolderUserMaps are shared fields, not locals. When the loop
                ' ends they hold the folders of the last numeric .txt file listed. sFoldersServer must
                ' end in a backslash; for 3.txt this gives sFoldersServer & "Server_3\".
                sFoldersServerName = sFoldersServer & "Server_" & sFileName & "\"

                '-------------------------------------------------------------------------------------------
                ' Check to see the Quick (query) message file exists if not create it
                '-------------------------------------------------------------------------------------------

                Player_Quick_Messages_Create_Default_File(sFoldersServerName)

                '-------------------------------------------------------------------------------------------
                ' Check to see the Auto Connection/Last Conection file exists if not create it
                '-------------------------------------------------------------------------------------------

                Auto_Connet_Create_Default_File(sFoldersServerName)

                '-------------------------------------------------------------------------------------------
                ' Set the maps folder for this user
                '-------------------------------------------------------------------------------------------

                sFolderUserMaps = sFoldersServerName & "maps\"


                ' The maps folder is created when missing. The application's maps file is copied
                ' in only when the folder lacks one and the application folder has one, so an
                ' existing copy is never overwritten.
                If Not Directory.Exists(sFolderUserMaps) Then
                    Directory.CreateDirectory(sFolderUserMaps)
                End If

                '-------------------------------------------------------------------------------
                ' copy the maps file if it does not exist
                '-------------------------------------------------------------------------------

                If Not File.Exists(sFolderUserMaps & sFileUserMaps) Then
                    If File.Exists(sFolderAppPath & sFileUserMaps) Then
                        File.Copy(sFolderAppPath & sFileUserMaps, sFolderUserMaps & sFileUserMaps)
                    End If
                End If
                '---------------------------------------------------------------------------
                ' Read File
                '---------------------------------------------------------------------------

                sData = CType(Read_Server_File(sFile, "ALL"), Object())

                ' iNode is the index the ServerName node will take, since Add appends. IP, Port
                ' and Password children go under Nodes(iNode), so a file must list ServerName
                ' before them; otherwise the index is out of range and the error handler ends the
                ' build.
                iNode = 0
                iNode = tvMyServers.Nodes.Count

                For i = 0 To UBound(sData)

                    ' Each line loses its carriage returns and line feeds so the prefix tests and
                    ' values are not thrown off by line ends.
                    s = ""
                    s = CStr(sData(i))
                    s = s.Replace(vbLf, "")
                    s = s.Replace(Chr(10), "")
                    s = s.Replace(vbCr, "")
                    s = s.Replace(Chr(13), "")
                    s = s.Replace(Chr(10) & Chr(13), "")
                    s = s.Replace(vbCrLf, "")

                    ' InStr = 1 means the line starts with the key; Replace then removes the key
                    ' and Trim the spaces. "ServerName= Alpha" in 3.txt gives the node "3 -
                    ' Alpha", the form tvMyServers_AfterSelect parses.
                    If InStr(s, "ServerName=") = 1 Then

                        s = s.Replace("ServerName=", "").Trim

                        sServerName = sFileName & " - " & s

                        tvMyServers.Nodes.Add(sServerName)

                    End If

                    If InStr(s, "ServerIP=") = 1 Then

                        s = s.Replace("ServerIP=", "").Trim

                        ' Children read "IP - x", "Port - x" and "Password - x", the labels
                        ' tvMyServers_AfterSelect matches.
                        tvMyServers.Nodes(iNode).Nodes.Add("IP - " & s)
                    End If

                    If InStr(s, "ServerPort=") = 1 Then

                        s = s.Replace("ServerPort=", "").Trim

                        tvMyServers.Nodes(iNode).Nodes.Add("Port - " & s)
                    End If

                    ' The password is kept as text in its tree node and read back from there when
                    ' the server is selected.
                    If InStr(s, "RconPassword=") = 1 Then
                        s = s.Replace("RconPassword=", "").Trim

                        tvMyServers.Nodes(iNode).Nodes.Add("Password - " & s)
                    End If
                Next i
            End If
        Next sFile

        Exit Sub

Error_Handler:

        '--------------------------------------------------------------------------------------------------
        ' Check for Error
        '--------------------------------------------------------------------------------------------------

        sTempError = "ERROR - " & Err.Number & " " & Err.Description
        ' On any error the message is logged, Err is reset and a notice shown; nodes added before
        ' the error remain, and files after it are not read.
        Write_To_Error_Log(sLocation, sTempError, sTempDump)
        Err.Number = 0
        '-----------------------------------------------------------------------------------------------
        ' Reset Error Variables
        '-----------------------------------------------------------------------------------------------
        sTempError = ""
        sTempDump = ""

        sTempError = "There was an error during the " & sLocation & " process."
        sTempError = sTempError & vbCrLf & "If it persists please check the " & sAppName & " Wiki for help"
        sTempError = sTempError & vbCrLf & "You may also go to the support " & sAppName & " forum for help."
        MsgBox(sTempError, MsgBoxStyle.Exclamation, sAppName)
    End Sub

#End Region

End Class
