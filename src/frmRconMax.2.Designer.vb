Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.msMax = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuServer = New System.Windows.Forms.ToolStripMenuItem
        Me.menuServerAddServer = New System.Windows.Forms.ToolStripMenuItem
        Me.menuServerEditServer = New System.Windows.Forms.ToolStripMenuItem
        Me.menuServerDeleteServer = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLCM = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLcmHidePbucon = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.menuLcmAutoCheckIp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLcmCheckIp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLcmAutoScroll = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLcmGreetPlayers = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PBUCONLicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSettingsUseToopTips = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLanguages = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpDonate = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpForum = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpWiki = New System.Windows.Forms.ToolStripMenuItem
        Me.ssMax = New System.Windows.Forms.StatusStrip
        Me.sslProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.sslRconMax = New System.Windows.Forms.ToolStripStatusLabel
        Me.sslSponsor = New System.Windows.Forms.ToolStripStatusLabel
        Me.sslVersion = New System.Windows.Forms.ToolStripStatusLabel
        Me.sslConnectionDuration = New System.Windows.Forms.ToolStripStatusLabel
        Me.sslSystemTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.tmrMax = New System.Windows.Forms.Timer(Me.components)
        Me.tcMax = New System.Windows.Forms.TabControl
        Me.tpConnect = New System.Windows.Forms.TabPage
        Me.scConnect = New System.Windows.Forms.SplitContainer
        Me.gbConnect = New System.Windows.Forms.GroupBox
        Me.lblConnectCurrentServer = New System.Windows.Forms.Label
        Me.pbConnect = New System.Windows.Forms.PictureBox
        Me.cmdConnectConnect = New System.Windows.Forms.Button
        Me.gbConnectMyServers = New System.Windows.Forms.GroupBox
        Me.tvMyServers = New System.Windows.Forms.TreeView
        Me.gbConnectSendCommand = New System.Windows.Forms.GroupBox
        Me.txtConnectMessage = New System.Windows.Forms.TextBox
        Me.cmdConnectSend = New System.Windows.Forms.Button
        Me.txtConnectMessageResponce = New System.Windows.Forms.TextBox
        Me.tpServerGeneral = New System.Windows.Forms.TabPage
        Me.gbServerGeneral = New System.Windows.Forms.GroupBox
        Me.gbPunkBuster = New System.Windows.Forms.GroupBox
        Me.cmdServerGenPbWrite = New System.Windows.Forms.Button
        Me.lblServerGenPbVer = New System.Windows.Forms.Label
        Me.txtServerGenPbVer = New System.Windows.Forms.TextBox
        Me.cmdServerGenPBVerGet = New System.Windows.Forms.Button
        Me.cmdServerGenPbUpDate = New System.Windows.Forms.Button
        Me.cmdServerGenPbRestart = New System.Windows.Forms.Button
        Me.cmdServerGenGetAll = New System.Windows.Forms.Button
        Me.gbServerGenClients = New System.Windows.Forms.GroupBox
        Me.txtServerGenMaxClients = New System.Windows.Forms.TextBox
        Me.txtServerGenPrivateClients = New System.Windows.Forms.TextBox
        Me.lblServerGenMaxClients = New System.Windows.Forms.Label
        Me.lblServerGenPrivateClients = New System.Windows.Forms.Label
        Me.txtServerGenPublicClients = New System.Windows.Forms.TextBox
        Me.lblServerGenPublicClients = New System.Windows.Forms.Label
        Me.gbServerGenMisc = New System.Windows.Forms.GroupBox
        Me.chkServerGenAllowAnonymous = New System.Windows.Forms.CheckBox
        Me.chkServerGenAllowVote = New System.Windows.Forms.CheckBox
        Me.chkServerGenAllowKillCam = New System.Windows.Forms.CheckBox
        Me.chkServerGenVoice = New System.Windows.Forms.CheckBox
        Me.cmbServerGenVoiceQuality = New System.Windows.Forms.ComboBox
        Me.chkServerGenFloodProtect = New System.Windows.Forms.CheckBox
        Me.lblServerGenVoiceQuality = New System.Windows.Forms.Label
        Me.chkServerGenTeamBalance = New System.Windows.Forms.CheckBox
        Me.chkServerGenDisableClientConsole = New System.Windows.Forms.CheckBox
        Me.chkServerGenAntiLag = New System.Windows.Forms.CheckBox
        Me.chkServerGenShowEnemiesCompass = New System.Windows.Forms.CheckBox
        Me.chkServerGenPunkBuster = New System.Windows.Forms.CheckBox
        Me.chkServerGenPure = New System.Windows.Forms.CheckBox
        Me.gbServerGenGeneralInfo = New System.Windows.Forms.GroupBox
        Me.txtServerGenHostName = New System.Windows.Forms.TextBox
        Me.txtServerGenMap = New System.Windows.Forms.TextBox
        Me.txtServerGenAdmin = New System.Windows.Forms.TextBox
        Me.txtServerGenEmail = New System.Windows.Forms.TextBox
        Me.lblServerGenProtocol = New System.Windows.Forms.Label
        Me.txtServergenLocation = New System.Windows.Forms.TextBox
        Me.txtServerGenProtocol = New System.Windows.Forms.TextBox
        Me.txtServerGenWebSite = New System.Windows.Forms.TextBox
        Me.txtServerGenGameType = New System.Windows.Forms.TextBox
        Me.txtServerGenGameName = New System.Windows.Forms.TextBox
        Me.txtServerGenShortVer = New System.Windows.Forms.TextBox
        Me.txtServerGenMaxPing = New System.Windows.Forms.TextBox
        Me.txtServerGenMaxRate = New System.Windows.Forms.TextBox
        Me.txtServerGenMinPing = New System.Windows.Forms.TextBox
        Me.lblServerGenHostName = New System.Windows.Forms.Label
        Me.lblServerGenMap = New System.Windows.Forms.Label
        Me.lblServerGenAdmin = New System.Windows.Forms.Label
        Me.lblServerGenEmail = New System.Windows.Forms.Label
        Me.lblServerGenTimeOut = New System.Windows.Forms.Label
        Me.lblServerGenLocation = New System.Windows.Forms.Label
        Me.txtServerGenTimeOut = New System.Windows.Forms.TextBox
        Me.lblServerGenWebAddress = New System.Windows.Forms.Label
        Me.lblServerGenConnectTimeOut = New System.Windows.Forms.Label
        Me.lblServerGenGameName = New System.Windows.Forms.Label
        Me.txtServerGenConnectTimeOut = New System.Windows.Forms.TextBox
        Me.lblServerGenShortVer = New System.Windows.Forms.Label
        Me.lblServerGenMaxPing = New System.Windows.Forms.Label
        Me.lblServerGenMaxRate = New System.Windows.Forms.Label
        Me.lblServerGenMinPing = New System.Windows.Forms.Label
        Me.lblServerGenGameType = New System.Windows.Forms.Label
        Me.txtServerGentTempBanDuration = New System.Windows.Forms.TextBox
        Me.lblServerGenReConnectLimit = New System.Windows.Forms.Label
        Me.lclServerGenTempBanDuration = New System.Windows.Forms.Label
        Me.txtServerGenReConnectLimit = New System.Windows.Forms.TextBox
        Me.gbServerGenPrivateClientPassword = New System.Windows.Forms.GroupBox
        Me.cmdServerGenPrivateClientPasswordClear = New System.Windows.Forms.Button
        Me.txtServerGenPrivatePassword = New System.Windows.Forms.TextBox
        Me.cmdServerGenPrivateClientPasswordSet = New System.Windows.Forms.Button
        Me.gbServerGenServerPassword = New System.Windows.Forms.GroupBox
        Me.cmdServerGenServerPasswordClear = New System.Windows.Forms.Button
        Me.txtServerGenServerPassword = New System.Windows.Forms.TextBox
        Me.cmdServerGenServerPasswordSet = New System.Windows.Forms.Button
        Me.gbServergenRestartServer = New System.Windows.Forms.GroupBox
        Me.cmdServerGenRestartServer = New System.Windows.Forms.Button
        Me.cmdServerGenSend = New System.Windows.Forms.Button
        Me.gbServerGenFriendlyFire = New System.Windows.Forms.GroupBox
        Me.rbServerGenFriendlyFileShared = New System.Windows.Forms.RadioButton
        Me.rbServerGenFriendlyFireReflective = New System.Windows.Forms.RadioButton
        Me.rbServerGenFriendlyFireNormal = New System.Windows.Forms.RadioButton
        Me.rbServerGenFriendlyFireOff = New System.Windows.Forms.RadioButton
        Me.gbServerGenSpectate = New System.Windows.Forms.GroupBox
        Me.rbServerGenSpectateTeam = New System.Windows.Forms.RadioButton
        Me.rbServerGenSpectateFree = New System.Windows.Forms.RadioButton
        Me.rbServerGenSpectateOff = New System.Windows.Forms.RadioButton
        Me.tpMaps = New System.Windows.Forms.TabPage
        Me.gbMaps = New System.Windows.Forms.GroupBox
        Me.gbMapRotation = New System.Windows.Forms.GroupBox
        Me.gmMapsRotationSize = New System.Windows.Forms.GroupBox
        Me.txtMapsRotationLength = New System.Windows.Forms.TextBox
        Me.gbMapsAnnounce = New System.Windows.Forms.GroupBox
        Me.lblMapsNextMapAnnounceFreq = New System.Windows.Forms.Label
        Me.cmbNextMapAnnounceFreq = New System.Windows.Forms.ComboBox
        Me.chkMapsAnnounceNextMap = New System.Windows.Forms.CheckBox
        Me.cmdMapsRotationGet = New System.Windows.Forms.Button
        Me.cmdMapsRotationSend = New System.Windows.Forms.Button
        Me.cmdMapRotationDown = New System.Windows.Forms.Button
        Me.cmdMapRotationUp = New System.Windows.Forms.Button
        Me.dgvMapsRotation = New System.Windows.Forms.DataGridView
        Me.cRotation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbMapsBuildRotation = New System.Windows.Forms.GroupBox
        Me.cmdMapsRotationAddAll = New System.Windows.Forms.Button
        Me.cmdMapsRotationAddMap = New System.Windows.Forms.Button
        Me.lstMapsGameType = New System.Windows.Forms.ListBox
        Me.gbMapsLuckDip = New System.Windows.Forms.GroupBox
        Me.cmdMapsLuckDip = New System.Windows.Forms.Button
        Me.rbMapsLuckyDip30 = New System.Windows.Forms.RadioButton
        Me.rbMapsLuckyDip20 = New System.Windows.Forms.RadioButton
        Me.rbMapsLuckyDip10 = New System.Windows.Forms.RadioButton
        Me.chkMapsLuckDipWar = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipFreeForAll = New System.Windows.Forms.CheckBox
        Me.lblMapsRotationLength = New System.Windows.Forms.Label
        Me.chkMapsLuckyDipSearchAndDestroy = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipHeadQuaters = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipDomination = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipSabotage = New System.Windows.Forms.CheckBox
        Me.cmdMapsRotationClear = New System.Windows.Forms.Button
        Me.gbMapsMap = New System.Windows.Forms.GroupBox
        Me.cmdMapsGetMapName = New System.Windows.Forms.Button
        Me.pbMapsMap = New System.Windows.Forms.PictureBox
        Me.MenuMapsPic = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuMapsPicCtf = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMapsPicDm = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMapsPicDom = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMapsPicKoth = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMapsPicSab = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMapsPicSd = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMapsPicTdm = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMapsPicTwar = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMapsLoadMap = New System.Windows.Forms.Button
        Me.cmdMapsBoth = New System.Windows.Forms.Button
        Me.cmdMapsCustom = New System.Windows.Forms.Button
        Me.cmdMapsFastRestart = New System.Windows.Forms.Button
        Me.cmdMapsRestart = New System.Windows.Forms.Button
        Me.cmdMapsNextMap = New System.Windows.Forms.Button
        Me.cmdMapsStock = New System.Windows.Forms.Button
        Me.lbMaps = New System.Windows.Forms.ListBox
        Me.tpGameType = New System.Windows.Forms.TabPage
        Me.gbGameType = New System.Windows.Forms.GroupBox
        Me.tcGameType = New System.Windows.Forms.TabControl
        Me.tpGameTypeA = New System.Windows.Forms.TabPage
        Me.gbGameTypeTdm = New System.Windows.Forms.GroupBox
        Me.cmdGameTpyeGetTdm = New System.Windows.Forms.Button
        Me.lblGameTypeTdmWaveRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeTdmNumberOfLives = New System.Windows.Forms.TextBox
        Me.txtGameTypeTdmWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeTdmPlayerRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeTdmTimeLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeTdmGlobalBattleChatterProbability = New System.Windows.Forms.Label
        Me.txtGameTypeTdmScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeTdmNumberOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeTdmTimeLimit = New System.Windows.Forms.Label
        Me.lblGameTypeTdmRoundLimit = New System.Windows.Forms.Label
        Me.txtGameTypeTdmRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeTdmGlobalBattleChatterProbability = New System.Windows.Forms.TextBox
        Me.txtGameTypeTdmPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeTdmScoreLimit = New System.Windows.Forms.Label
        Me.gbGameTypeDm = New System.Windows.Forms.GroupBox
        Me.cmdGameTpyeGetDm = New System.Windows.Forms.Button
        Me.lblGameTypeDmWaveRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeDmNumberOfLives = New System.Windows.Forms.TextBox
        Me.txtGameTypeDmWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeDmPlayerRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeDmTimeLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeDmGlobalBattleChatterProbability = New System.Windows.Forms.Label
        Me.txtGameTypeDmScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeDmNumberOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeDmTimeLimit = New System.Windows.Forms.Label
        Me.lblGameTypeDmRoundLimit = New System.Windows.Forms.Label
        Me.txtGameTypeDmRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeDmGlobalBattleChatterProbability = New System.Windows.Forms.TextBox
        Me.txtGameTypeDmPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeDmScoreLimit = New System.Windows.Forms.Label
        Me.gbGameTypeDom = New System.Windows.Forms.GroupBox
        Me.cmdGameTpyeGetDom = New System.Windows.Forms.Button
        Me.lblGameTypeDomWaveRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeDomNumberOfLives = New System.Windows.Forms.TextBox
        Me.txtGameTypeDomWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeDomPlayerRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeDomTimeLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeDomGlobalBattleChatterProbability = New System.Windows.Forms.Label
        Me.txtGameTypeDomScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeDomNumberOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeDomTimeLimit = New System.Windows.Forms.Label
        Me.lblGameTypeDomRoundLimit = New System.Windows.Forms.Label
        Me.txtGameTypeDomRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeDomGlobalBattleChatterProbability = New System.Windows.Forms.TextBox
        Me.txtGameTypeDomPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeDomScoreLimit = New System.Windows.Forms.Label
        Me.gbGameTypeKoth = New System.Windows.Forms.GroupBox
        Me.lblGameTypeKothWaveRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeKothNumberOfLives = New System.Windows.Forms.TextBox
        Me.cmdGameTypeKothGet = New System.Windows.Forms.Button
        Me.txtGameTypeKothWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeKothScoreLimit = New System.Windows.Forms.Label
        Me.lblGameTypeKothPlayerRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeKothPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameTypeKothTimeLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeKothGlobalBattleChatterProbability = New System.Windows.Forms.TextBox
        Me.lblGameTypeKothGlobalBattleChatterProbability = New System.Windows.Forms.Label
        Me.txtGameTypeKothRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeKothScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeKothRoundLimit = New System.Windows.Forms.Label
        Me.lblGameTypeKothNumberOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeKothTimeLimit = New System.Windows.Forms.Label
        Me.tpGameTypeB = New System.Windows.Forms.TabPage
        Me.gbGameTypeSab = New System.Windows.Forms.GroupBox
        Me.lblGameTypeSabDefuseTime = New System.Windows.Forms.Label
        Me.lblGameTypeSabBombTimer = New System.Windows.Forms.Label
        Me.lblGameTypeSabPlantTime = New System.Windows.Forms.Label
        Me.lblGameTypeSabHotPotato = New System.Windows.Forms.Label
        Me.lblGameTypeSabRoundSwitch = New System.Windows.Forms.Label
        Me.cmbGameTypeSabHotPotato = New System.Windows.Forms.ComboBox
        Me.txtGameTypeSabDefuseTime = New System.Windows.Forms.TextBox
        Me.txtGameTypeSabBombTimer = New System.Windows.Forms.TextBox
        Me.txtGameTypeSabRoundSwitch = New System.Windows.Forms.TextBox
        Me.txtGameTypeSabPlantTime = New System.Windows.Forms.TextBox
        Me.lblGameTypeSabWaveRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeSabNumberOfLives = New System.Windows.Forms.TextBox
        Me.txtGameTypeSabWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeSabScoreLimit = New System.Windows.Forms.Label
        Me.lblGameTypeSabPlayerRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeSabPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameTypeSabTimeLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeSabGlobalBattleChatterProbability = New System.Windows.Forms.TextBox
        Me.lblGameTypeSabGlobalBattleChatterProbability = New System.Windows.Forms.Label
        Me.txtGameTypeSabRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeSabScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeSabRoundLimit = New System.Windows.Forms.Label
        Me.lblGameTypeSabNumberOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeSabTimeLimit = New System.Windows.Forms.Label
        Me.cmdGameTpyeGetSab = New System.Windows.Forms.Button
        Me.gbGameTypeCtf = New System.Windows.Forms.GroupBox
        Me.lblGameTypeCtfTouchReturn = New System.Windows.Forms.Label
        Me.lblGameTypeCtfIdleFlagReturnTime = New System.Windows.Forms.Label
        Me.lblGameTypeCtfFlagRespawnTime = New System.Windows.Forms.Label
        Me.lblGameTypeCtfEnemyCarrier = New System.Windows.Forms.Label
        Me.lblGameTypeCtfRoundSwitch = New System.Windows.Forms.Label
        Me.cmbGameTypeCtfEnemyCarrier = New System.Windows.Forms.ComboBox
        Me.txtGameTypeCtfTouchReturn = New System.Windows.Forms.TextBox
        Me.txtGameTypeCtfIdleFlagReturnTime = New System.Windows.Forms.TextBox
        Me.txtGameTypeCtfRoundSwitch = New System.Windows.Forms.TextBox
        Me.txtGameTypeCtfFlagRespawnTime = New System.Windows.Forms.TextBox
        Me.lblGameTypeCtfWaveRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeCtfNumberOfLives = New System.Windows.Forms.TextBox
        Me.txtGameTypeCtfWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeCtfScoreLimit = New System.Windows.Forms.Label
        Me.lblGameTypeCtfPlayerRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeCtfPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameTypeCtfTimeLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeCtfGlobalBattleChatterProbability = New System.Windows.Forms.TextBox
        Me.lblGameTypeCtfGlobalBattleChatterProbability = New System.Windows.Forms.Label
        Me.txtGameTypeCtfRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeCtfScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeCtfRoundLimit = New System.Windows.Forms.Label
        Me.lblGameTypeCtfNumberOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeCtfTimeLimit = New System.Windows.Forms.Label
        Me.cmdGameTpyeGetCtf = New System.Windows.Forms.Button
        Me.gbGameTypeSd = New System.Windows.Forms.GroupBox
        Me.lblGameTypeSdDefuseTime = New System.Windows.Forms.Label
        Me.lblGameTypeSdBombTimer = New System.Windows.Forms.Label
        Me.lblGameTypeSdPlantTime = New System.Windows.Forms.Label
        Me.lblGameTypeSdMultiBomb = New System.Windows.Forms.Label
        Me.lblGameTypeSdRoundSwitch = New System.Windows.Forms.Label
        Me.cmbGameTypeSdMultiBomb = New System.Windows.Forms.ComboBox
        Me.txtGameTypeSdDefuseTime = New System.Windows.Forms.TextBox
        Me.txtGameTypeSdBombTimer = New System.Windows.Forms.TextBox
        Me.txtGameTypeSdRoundSwitch = New System.Windows.Forms.TextBox
        Me.txtGameTypeSdPlantTime = New System.Windows.Forms.TextBox
        Me.lblGameTypeSdWaveRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeSdNumberOfLives = New System.Windows.Forms.TextBox
        Me.txtGameTypeSdWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.lblGameTypeSdScoreLimit = New System.Windows.Forms.Label
        Me.lblGameTypeSdPlayerRespawnDelay = New System.Windows.Forms.Label
        Me.txtGameTypeSdPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameTypeSdTimeLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeSdGlobalBattleChatterProbability = New System.Windows.Forms.TextBox
        Me.lblGameTypeSdGlobalBattleChatterProbability = New System.Windows.Forms.Label
        Me.txtGameTypeSdRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeSdScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeSdRoundLimit = New System.Windows.Forms.Label
        Me.lblGameTypeSdNumberOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeSdTimeLimit = New System.Windows.Forms.Label
        Me.cmdGameTpyeGetSd = New System.Windows.Forms.Button
        Me.tpGameTypeC = New System.Windows.Forms.TabPage
        Me.gbGameTypeTwar = New System.Windows.Forms.GroupBox
        Me.cmbGameTypeTwarShowEnemyCount = New System.Windows.Forms.ComboBox
        Me.gbGameTypeTwarMomentum = New System.Windows.Forms.GroupBox
        Me.cmdGameTpyeGetTwarMomentum = New System.Windows.Forms.Button
        Me.cmbGameTypeTwarMenabled = New System.Windows.Forms.ComboBox
        Me.lblGameTypeTwarMblitzriegTime = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMradar = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarMenabled = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMmultiplierBonus = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarMradar = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMmultiplierBonusLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarMartillery = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMmaxMultiplier = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarMdogs = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarMflagCap = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMmax = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarMkamikaze = New System.Windows.Forms.Label
        Me.lblGameTypeTwarMdogs = New System.Windows.Forms.Label
        Me.lblGameTypeTwarMmax = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMkillPlayer = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarMartillery = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarMmaxMultiplier = New System.Windows.Forms.Label
        Me.lblGameTypeTwarMmultiplierBonusLimit = New System.Windows.Forms.Label
        Me.lblGameTypeTwarMkillPlayer = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMblitzriegTime = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarMmultiplierBonus = New System.Windows.Forms.Label
        Me.txtGameTypeTwarMkamikaze = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarMflagCap = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarSpawnPointFacingAngle = New System.Windows.Forms.Label
        Me.cmdGameTpyeGetTwar = New System.Windows.Forms.Button
        Me.lblGameTypeTwarShowEnemyCount = New System.Windows.Forms.Label
        Me.txtGameTypeTwarNeutralFlagLockTime = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarSpawnPointFacingAngle = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarSecondaryInfluencerBonus = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarNeutralFlagLockTime = New System.Windows.Forms.Label
        Me.lblGameTypeTwarSecondaryInfluencerBonus = New System.Windows.Forms.Label
        Me.lblGameTypeTwarFinalFlightTimeLimit = New System.Windows.Forms.Label
        Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty = New System.Windows.Forms.Label
        Me.lblGameTypeTwarCaptureAccelLimit = New System.Windows.Forms.Label
        Me.lblGameTypeTwarCaptureAccelBonus = New System.Windows.Forms.Label
        Me.lblGameTypeTwarCaptureTime = New System.Windows.Forms.Label
        Me.lblGameTypeTwarRoundSwitch = New System.Windows.Forms.Label
        Me.txtGameTypeTwarFinalFlightTimeLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarRoundSwitch = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarCaptureTime = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarCaptureAccelBonus = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarCaptureAccelLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarNoOfLives = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarScoreLimit = New System.Windows.Forms.Label
        Me.txtGameTypeTwarTimeLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarBattleChatter = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarBattleChatter = New System.Windows.Forms.Label
        Me.txtGameTypeTwarRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameTypeTwarScoreLimit = New System.Windows.Forms.TextBox
        Me.lblGameTypeTwarRoundLimit = New System.Windows.Forms.Label
        Me.lblGameTypeTwarNoOfLives = New System.Windows.Forms.Label
        Me.lblGameTypeTwarTimeLimit = New System.Windows.Forms.Label
        Me.cmdGameTypeSendAll = New System.Windows.Forms.Button
        Me.gbGameTypeGameType = New System.Windows.Forms.GroupBox
        Me.cmdGameTypeGameTypeSend = New System.Windows.Forms.Button
        Me.cmdGameTypeGameTypeGat = New System.Windows.Forms.Button
        Me.lbGameTypeGameType = New System.Windows.Forms.ListBox
        Me.tpPlayers = New System.Windows.Forms.TabPage
        Me.gbPlayers = New System.Windows.Forms.GroupBox
        Me.gbAutoPlayers = New System.Windows.Forms.GroupBox
        Me.lblPlayerListAutoUpdateInterval = New System.Windows.Forms.Label
        Me.cmbPlayerListAutoUpdateInterval = New System.Windows.Forms.ComboBox
        Me.chkAutoUpdatePlayerList = New System.Windows.Forms.CheckBox
        Me.cmdPlayerUnBanPlayer = New System.Windows.Forms.Button
        Me.cmdPlayerSave = New System.Windows.Forms.Button
        Me.chkPlayerFullDataRow = New System.Windows.Forms.CheckBox
        Me.chkPlayersGUID = New System.Windows.Forms.CheckBox
        Me.chkPlayerNameNoColour = New System.Windows.Forms.CheckBox
        Me.cmdPlayerBan = New System.Windows.Forms.Button
        Me.cmdPlayerTempBan = New System.Windows.Forms.Button
        Me.cmdPlayerKick = New System.Windows.Forms.Button
        Me.gpPlayerSendMessage = New System.Windows.Forms.GroupBox
        Me.chkPlayerMessageWhisper = New System.Windows.Forms.CheckBox
        Me.cmdPlayerMsg7 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg6 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg5 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg4 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg3 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg2 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg1 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg0 = New System.Windows.Forms.Button
        Me.cmdPlayerMessageEdit = New System.Windows.Forms.Button
        Me.txtPlayerMessageText = New System.Windows.Forms.TextBox
        Me.cmdPlayerMessageSend = New System.Windows.Forms.Button
        Me.cmdPlayersGet = New System.Windows.Forms.Button
        Me.dgvPlayers = New System.Windows.Forms.DataGridView
        Me.tpLCM = New System.Windows.Forms.TabPage
        Me.gbLCM = New System.Windows.Forms.GroupBox
        Me.cmdLcmPbKick = New System.Windows.Forms.Button
        Me.cmdLcmPbScreenShotAll = New System.Windows.Forms.Button
        Me.cmdLcmPbScreenShotPlayer = New System.Windows.Forms.Button
        Me.cmdLcmPbBan = New System.Windows.Forms.Button
        Me.cmdLcmTempBan = New System.Windows.Forms.Button
        Me.cmdLcmBan = New System.Windows.Forms.Button
        Me.cmdLcmKick = New System.Windows.Forms.Button
        Me.txtLcmPbuconRowsProcessed = New System.Windows.Forms.TextBox
        Me.scLcmData = New System.Windows.Forms.SplitContainer
        Me.gbLcmChatData = New System.Windows.Forms.GroupBox
        Me.dgvLcmChatData = New System.Windows.Forms.DataGridView
        Me.gbLcmPlayerData = New System.Windows.Forms.GroupBox
        Me.dgvLcmPlayers = New System.Windows.Forms.DataGridView
        Me.chkLcmMonitor = New System.Windows.Forms.CheckBox
        Me.cmdLcmStartPbucon = New System.Windows.Forms.Button
        Me.gbLcmPlayerCount = New System.Windows.Forms.GroupBox
        Me.lblLcmPlayersInList = New System.Windows.Forms.Label
        Me.chkPbListUpdates = New System.Windows.Forms.CheckBox
        Me.lblPbNextRefresh = New System.Windows.Forms.Label
        Me.pbLcmAdditionalPlayersUpdates = New System.Windows.Forms.ProgressBar
        Me.gbLcmQuickMessage = New System.Windows.Forms.GroupBox
        Me.cmdLcmQuickMessageClear = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessagOdd = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessagWhite = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessagGrey = New System.Windows.Forms.Button
        Me.cmdLcmQuickMessageSend = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageCyan = New System.Windows.Forms.Button
        Me.chkLcmWhisper = New System.Windows.Forms.CheckBox
        Me.cmdMessagesQuickMessagePink = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageBlue = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageGreen = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageYellow = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageBlack = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageRed = New System.Windows.Forms.Button
        Me.txtLcmMessagesQuickMessage = New System.Windows.Forms.TextBox
        Me.gbMyIP = New System.Windows.Forms.GroupBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.txtLcmMyPort = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.txtLcmMyIP = New System.Windows.Forms.TextBox
        Me.tpLcmWords = New System.Windows.Forms.TabPage
        Me.gbLcmGoodWords = New System.Windows.Forms.GroupBox
        Me.cmdLcmGoodWordsReload = New System.Windows.Forms.Button
        Me.cmdLcmGoodWordsSave = New System.Windows.Forms.Button
        Me.txtLcmGoodWords = New System.Windows.Forms.TextBox
        Me.gbLcmBadWords = New System.Windows.Forms.GroupBox
        Me.cmdLcmBadWordsReload = New System.Windows.Forms.Button
        Me.cmdLcmBadWordsSave = New System.Windows.Forms.Button
        Me.txtLcmBadWords = New System.Windows.Forms.TextBox
        Me.tpLcmSettings = New System.Windows.Forms.TabPage
        Me.gbLcmSettings = New System.Windows.Forms.GroupBox
        Me.gbLcmSettingsChatOptions = New System.Windows.Forms.GroupBox
        Me.chkLcmSettingsShowQuickChat = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsRemoveClanTag = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsShowJoinLeave = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsCheckConsoleChat = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsCheckChat = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsRemoveDupeChar = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsUseGood = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsExactMatxgGoodWords = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsRemoveSpaces = New System.Windows.Forms.CheckBox
        Me.gbLcmSettingsBindChecker = New System.Windows.Forms.GroupBox
        Me.lblLcmBindCheckMins = New System.Windows.Forms.Label
        Me.lblLcmBindCheckEvery = New System.Windows.Forms.Label
        Me.cmbLcmBindCheckFreq = New System.Windows.Forms.ComboBox
        Me.rbLcmBindCheckerBan = New System.Windows.Forms.RadioButton
        Me.rbLcmBindCheckerKick = New System.Windows.Forms.RadioButton
        Me.rbLcmBindCheckerWarn = New System.Windows.Forms.RadioButton
        Me.rbLcmBindCheckerCheck = New System.Windows.Forms.RadioButton
        Me.rbLcmBindCheckerOff = New System.Windows.Forms.RadioButton
        Me.gbLcmSettingsOther = New System.Windows.Forms.GroupBox
        Me.chkLcmSettingsPbScreenshotMessage = New System.Windows.Forms.CheckBox
        Me.lblLcmSettingsArchiveDelimiter = New System.Windows.Forms.Label
        Me.txtLcmSettingsArchiveDelim = New System.Windows.Forms.TextBox
        Me.chkLcmSettingsArchiveChat = New System.Windows.Forms.CheckBox
        Me.gbLcmSettingsLogReadFreq = New System.Windows.Forms.GroupBox
        Me.txtLcmSettingsLogReadFreq = New System.Windows.Forms.TextBox
        Me.lblLcmSettingsSeconds = New System.Windows.Forms.Label
        Me.tbLcmSettingsReadFreq = New System.Windows.Forms.TrackBar
        Me.gbLcmSettingsCwOptions = New System.Windows.Forms.GroupBox
        Me.lblLcmSettingsKickReason = New System.Windows.Forms.Label
        Me.txtLcmSettingsKickReason = New System.Windows.Forms.TextBox
        Me.lblLcmSettingsWarningFinal = New System.Windows.Forms.Label
        Me.txtLcmSettingsWarningFinal = New System.Windows.Forms.TextBox
        Me.gbLcmSettingsCwKickType = New System.Windows.Forms.GroupBox
        Me.rbLcmSettingsCwKickTypeBan = New System.Windows.Forms.RadioButton
        Me.rbLcmSettingsCwKickTypeTemp = New System.Windows.Forms.RadioButton
        Me.rbLcmSettingsCwKickTypeKick = New System.Windows.Forms.RadioButton
        Me.cmbLcmSettingsKickAt = New System.Windows.Forms.ComboBox
        Me.lblLcmSettingsKickAt = New System.Windows.Forms.Label
        Me.lblLcmSettingsWarning = New System.Windows.Forms.Label
        Me.cmbLcmSettingsWarnAt = New System.Windows.Forms.ComboBox
        Me.lblLcmSettingsWarnAt = New System.Windows.Forms.Label
        Me.txtLcmSettingsWarning = New System.Windows.Forms.TextBox
        Me.gbLcmSettingsGreeting = New System.Windows.Forms.GroupBox
        Me.txtLcmSettingsGreeting = New System.Windows.Forms.TextBox
        Me.gbLcmSettingsBanTypes = New System.Windows.Forms.GroupBox
        Me.chkLcmSettingsUseBI = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsUseTI = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsUseKI = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsUseCW = New System.Windows.Forms.CheckBox
        Me.chkLcmSettingsUseOW = New System.Windows.Forms.CheckBox
        Me.tpMessages = New System.Windows.Forms.TabPage
        Me.gbMessages = New System.Windows.Forms.GroupBox
        Me.lblMessagesFreq = New System.Windows.Forms.Label
        Me.txtMessagesFreq = New System.Windows.Forms.TextBox
        Me.tbMessagesFreq = New System.Windows.Forms.TrackBar
        Me.chkMessagesEnabled = New System.Windows.Forms.CheckBox
        Me.txtMessagesMessages = New System.Windows.Forms.TextBox
        Me.cmdMessagesLoadMessageFile = New System.Windows.Forms.Button
        Me.cmdMessagesSaveMessageFile = New System.Windows.Forms.Button
        Me.tpRA = New System.Windows.Forms.TabPage
        Me.gbRaApprovedPlayers = New System.Windows.Forms.GroupBox
        Me.gmRaOptions = New System.Windows.Forms.GroupBox
        Me.chkRaEnable = New System.Windows.Forms.CheckBox
        Me.lslRaCommands = New System.Windows.Forms.ListBox
        Me.cmdRaLoad = New System.Windows.Forms.Button
        Me.cmdRaSave = New System.Windows.Forms.Button
        Me.dgvApproverPlayers = New System.Windows.Forms.DataGridView
        Me.tpFTP = New System.Windows.Forms.TabPage
        Me.scFtpTab = New System.Windows.Forms.SplitContainer
        Me.gbFtp = New System.Windows.Forms.GroupBox
        Me.scFtpMain = New System.Windows.Forms.SplitContainer
        Me.cmdFtpRefresh = New System.Windows.Forms.Button
        Me.cmdFtpStop = New System.Windows.Forms.Button
        Me.cmdFtpConnect = New System.Windows.Forms.Button
        Me.cmdFtpLoad = New System.Windows.Forms.Button
        Me.FtpConnectionEditor1 = New EnterpriseDT.Net.Ftp.Forms.FTPConnectionEditor
        Me.ExFTPConnection1 = New EnterpriseDT.Net.Ftp.ExFTPConnection(Me.components)
        Me.FtpLocalFileList1 = New EnterpriseDT.Net.Ftp.Forms.FTPLocalFileList
        Me.cmdFtpSave = New System.Windows.Forms.Button
        Me.cmdFtpClose = New System.Windows.Forms.Button
        Me.scFtpFiles = New System.Windows.Forms.SplitContainer
        Me.FtpRemoteFileList1 = New EnterpriseDT.Net.Ftp.Forms.FTPRemoteFileList
        Me.FtpStatusBar1 = New EnterpriseDT.Net.Ftp.Forms.FTPStatusBar
        Me.gbFileViewer = New System.Windows.Forms.GroupBox
        Me.picBoxFtpViewFile = New System.Windows.Forms.PictureBox
        Me.cmdFtpFileViewerSave = New System.Windows.Forms.Button
        Me.tvFtpFileViewer = New System.Windows.Forms.TreeView
        Me.txtFtpFilePath = New System.Windows.Forms.TextBox
        Me.txtFtpViewTextFile = New System.Windows.Forms.TextBox
        Me.cmdFtpFileViewerRefresh = New System.Windows.Forms.Button
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.gbSettings = New System.Windows.Forms.GroupBox
        Me.gbSettingsUpdates = New System.Windows.Forms.GroupBox
        Me.cmdSettingsUpdatesGet = New System.Windows.Forms.Button
        Me.cmdSettingsUpdatesCheck = New System.Windows.Forms.Button
        Me.txtSettingsUpdates = New System.Windows.Forms.TextBox
        Me.gbAdminName = New System.Windows.Forms.GroupBox
        Me.chkSettingsUseAdminNameAsPrefix = New System.Windows.Forms.CheckBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtSettingsAdminName = New System.Windows.Forms.TextBox
        Me.gbSettingsStatusInfo = New System.Windows.Forms.GroupBox
        Me.lbSettingsStatusInfo = New System.Windows.Forms.ListBox
        Me.gbSettingsSystemId = New System.Windows.Forms.GroupBox
        Me.cmdSettingsRegister = New System.Windows.Forms.Button
        Me.txtSettingSystemId = New System.Windows.Forms.TextBox
        Me.gbSettingsColours = New System.Windows.Forms.GroupBox
        Me.txtSettingsDirtyDataEg = New System.Windows.Forms.TextBox
        Me.txtSettingsCleanDataEg = New System.Windows.Forms.TextBox
        Me.cmdSettingsColourDataCleanText = New System.Windows.Forms.Button
        Me.cmdSettingsColourDataDirtyText = New System.Windows.Forms.Button
        Me.cmdSettingsColourDataCleanBG = New System.Windows.Forms.Button
        Me.cmdSettingsColourDataDirtyBG = New System.Windows.Forms.Button
        Me.tpSystem = New System.Windows.Forms.TabPage
        Me.gbSystem = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSystemAdminPassword = New System.Windows.Forms.TextBox
        Me.txtAdminMessagesSelectedMessages = New System.Windows.Forms.TextBox
        Me.cmdSystemAdminMessageClear = New System.Windows.Forms.Button
        Me.lbAdminMessages = New System.Windows.Forms.ListBox
        Me.chkSystemShowMessages = New System.Windows.Forms.CheckBox
        Me.tmrRxData = New System.Windows.Forms.Timer(Me.components)
        Me.clrMax = New System.Windows.Forms.ColorDialog
        Me.NotifyIconMax = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuCtxtNotify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuNotifyRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.menuNotifyExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.menuNotifyForum = New System.Windows.Forms.ToolStripMenuItem
        Me.menuNotifyWiki = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrPlayerData = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPlayerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLCM = New System.Windows.Forms.Timer(Me.components)
        Me.FtpController1 = New EnterpriseDT.Net.Ftp.Forms.FTPController(Me.components)
        Me.fbdMax = New System.Windows.Forms.FolderBrowserDialog
        Me.msMax.SuspendLayout()
        Me.ssMax.SuspendLayout()
        Me.tcMax.SuspendLayout()
        Me.tpConnect.SuspendLayout()
        Me.scConnect.Panel1.SuspendLayout()
        Me.scConnect.Panel2.SuspendLayout()
        Me.scConnect.SuspendLayout()
        Me.gbConnect.SuspendLayout()
        CType(Me.pbConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbConnectMyServers.SuspendLayout()
        Me.gbConnectSendCommand.SuspendLayout()
        Me.tpServerGeneral.SuspendLayout()
        Me.gbServerGeneral.SuspendLayout()
        Me.gbPunkBuster.SuspendLayout()
        Me.gbServerGenClients.SuspendLayout()
        Me.gbServerGenMisc.SuspendLayout()
        Me.gbServerGenGeneralInfo.SuspendLayout()
        Me.gbServerGenPrivateClientPassword.SuspendLayout()
        Me.gbServerGenServerPassword.SuspendLayout()
        Me.gbServergenRestartServer.SuspendLayout()
        Me.gbServerGenFriendlyFire.SuspendLayout()
        Me.gbServerGenSpectate.SuspendLayout()
        Me.tpMaps.SuspendLayout()
        Me.gbMaps.SuspendLayout()
        Me.gbMapRotation.SuspendLayout()
        Me.gmMapsRotationSize.SuspendLayout()
        Me.gbMapsAnnounce.SuspendLayout()
        CType(Me.dgvMapsRotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMapsBuildRotation.SuspendLayout()
        Me.gbMapsLuckDip.SuspendLayout()
        Me.gbMapsMap.SuspendLayout()
        CType(Me.pbMapsMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuMapsPic.SuspendLayout()
        Me.tpGameType.SuspendLayout()
        Me.gbGameType.SuspendLayout()
        Me.tcGameType.SuspendLayout()
        Me.tpGameTypeA.SuspendLayout()
        Me.gbGameTypeTdm.SuspendLayout()
        Me.gbGameTypeDm.SuspendLayout()
        Me.gbGameTypeDom.SuspendLayout()
        Me.gbGameTypeKoth.SuspendLayout()
        Me.tpGameTypeB.SuspendLayout()
        Me.gbGameTypeSab.SuspendLayout()
        Me.gbGameTypeCtf.SuspendLayout()
        Me.gbGameTypeSd.SuspendLayout()
        Me.tpGameTypeC.SuspendLayout()
        Me.gbGameTypeTwar.SuspendLayout()
        Me.gbGameTypeTwarMomentum.SuspendLayout()
        Me.gbGameTypeGameType.SuspendLayout()
        Me.tpPlayers.SuspendLayout()
        Me.gbPlayers.SuspendLayout()
        Me.gbAutoPlayers.SuspendLayout()
        Me.gpPlayerSendMessage.SuspendLayout()
        CType(Me.dgvPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpLCM.SuspendLayout()
        Me.gbLCM.SuspendLayout()
        Me.scLcmData.Panel1.SuspendLayout()
        Me.scLcmData.Panel2.SuspendLayout()
        Me.scLcmData.SuspendLayout()
        Me.gbLcmChatData.SuspendLayout()
        CType(Me.dgvLcmChatData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLcmPlayerData.SuspendLayout()
        CType(Me.dgvLcmPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLcmPlayerCount.SuspendLayout()
        Me.gbLcmQuickMessage.SuspendLayout()
        Me.gbMyIP.SuspendLayout()
        Me.tpLcmWords.SuspendLayout()
        Me.gbLcmGoodWords.SuspendLayout()
        Me.gbLcmBadWords.SuspendLayout()
        Me.tpLcmSettings.SuspendLayout()
        Me.gbLcmSettings.SuspendLayout()
        Me.gbLcmSettingsChatOptions.SuspendLayout()
        Me.gbLcmSettingsBindChecker.SuspendLayout()
        Me.gbLcmSettingsOther.SuspendLayout()
        Me.gbLcmSettingsLogReadFreq.SuspendLayout()
        CType(Me.tbLcmSettingsReadFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLcmSettingsCwOptions.SuspendLayout()
        Me.gbLcmSettingsCwKickType.SuspendLayout()
        Me.gbLcmSettingsGreeting.SuspendLayout()
        Me.gbLcmSettingsBanTypes.SuspendLayout()
        Me.tpMessages.SuspendLayout()
        Me.gbMessages.SuspendLayout()
        CType(Me.tbMessagesFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRA.SuspendLayout()
        Me.gbRaApprovedPlayers.SuspendLayout()
        Me.gmRaOptions.SuspendLayout()
        CType(Me.dgvApproverPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFTP.SuspendLayout()
        Me.scFtpTab.Panel1.SuspendLayout()
        Me.scFtpTab.Panel2.SuspendLayout()
        Me.scFtpTab.SuspendLayout()
        Me.gbFtp.SuspendLayout()
        Me.scFtpMain.Panel1.SuspendLayout()
        Me.scFtpMain.Panel2.SuspendLayout()
        Me.scFtpMain.SuspendLayout()
        Me.scFtpFiles.Panel1.SuspendLayout()
        Me.scFtpFiles.Panel2.SuspendLayout()
        Me.scFtpFiles.SuspendLayout()
        Me.gbFileViewer.SuspendLayout()
        CType(Me.picBoxFtpViewFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSettings.SuspendLayout()
        Me.gbSettings.SuspendLayout()
        Me.gbSettingsUpdates.SuspendLayout()
        Me.gbAdminName.SuspendLayout()
        Me.gbSettingsStatusInfo.SuspendLayout()
        Me.gbSettingsSystemId.SuspendLayout()
        Me.gbSettingsColours.SuspendLayout()
        Me.tpSystem.SuspendLayout()
        Me.gbSystem.SuspendLayout()
        Me.MenuCtxtNotify.SuspendLayout()
        Me.SuspendLayout()
        '
        'msMax
        '
        Me.msMax.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuServer, Me.menuLCM, Me.menuSettings, Me.menuLanguages, Me.menuHelp})
        Me.msMax.Location = New System.Drawing.Point(0, 0)
        Me.msMax.Name = "msMax"
        Me.msMax.Size = New System.Drawing.Size(792, 24)
        Me.msMax.TabIndex = 0
        Me.msMax.Text = "MenuStrip1"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFileExit})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(35, 20)
        Me.menuFile.Text = "File"
        '
        'menuFileExit
        '
        Me.menuFileExit.Name = "menuFileExit"
        Me.menuFileExit.Size = New System.Drawing.Size(91, 22)
        Me.menuFileExit.Text = "Exit"
        '
        'menuServer
        '
        Me.menuServer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuServerAddServer, Me.menuServerEditServer, Me.menuServerDeleteServer})
        Me.menuServer.Name = "menuServer"
        Me.menuServer.Size = New System.Drawing.Size(50, 20)
        Me.menuServer.Text = "Server"
        '
        'menuServerAddServer
        '
        Me.menuServerAddServer.Name = "menuServerAddServer"
        Me.menuServerAddServer.Size = New System.Drawing.Size(139, 22)
        Me.menuServerAddServer.Text = "Add Server"
        '
        'menuServerEditServer
        '
        Me.menuServerEditServer.Name = "menuServerEditServer"
        Me.menuServerEditServer.Size = New System.Drawing.Size(139, 22)
        Me.menuServerEditServer.Text = "Edit Server"
        '
        'menuServerDeleteServer
        '
        Me.menuServerDeleteServer.Name = "menuServerDeleteServer"
        Me.menuServerDeleteServer.Size = New System.Drawing.Size(139, 22)
        Me.menuServerDeleteServer.Text = "Delete Server"
        '
        'menuLCM
        '
        Me.menuLCM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuLcmHidePbucon, Me.ToolStripSeparator2, Me.menuLcmAutoCheckIp, Me.menuLcmCheckIp, Me.menuLcmAutoScroll, Me.menuLcmGreetPlayers, Me.ToolStripSeparator3, Me.PBUCONLicenceToolStripMenuItem})
        Me.menuLCM.Name = "menuLCM"
        Me.menuLCM.Size = New System.Drawing.Size(41, 20)
        Me.menuLCM.Text = "LCM"
        '
        'menuLcmHidePbucon
        '
        Me.menuLcmHidePbucon.Name = "menuLcmHidePbucon"
        Me.menuLcmHidePbucon.Size = New System.Drawing.Size(160, 22)
        Me.menuLcmHidePbucon.Text = "Hide PBUCON"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(157, 6)
        '
        'menuLcmAutoCheckIp
        '
        Me.menuLcmAutoCheckIp.Name = "menuLcmAutoCheckIp"
        Me.menuLcmAutoCheckIp.Size = New System.Drawing.Size(160, 22)
        Me.menuLcmAutoCheckIp.Text = "Auto Check IP"
        '
        'menuLcmCheckIp
        '
        Me.menuLcmCheckIp.Name = "menuLcmCheckIp"
        Me.menuLcmCheckIp.Size = New System.Drawing.Size(160, 22)
        Me.menuLcmCheckIp.Text = "Check IP"
        '
        'menuLcmAutoScroll
        '
        Me.menuLcmAutoScroll.Name = "menuLcmAutoScroll"
        Me.menuLcmAutoScroll.Size = New System.Drawing.Size(160, 22)
        Me.menuLcmAutoScroll.Text = "Auto Scroll"
        '
        'menuLcmGreetPlayers
        '
        Me.menuLcmGreetPlayers.Name = "menuLcmGreetPlayers"
        Me.menuLcmGreetPlayers.Size = New System.Drawing.Size(160, 22)
        Me.menuLcmGreetPlayers.Text = "Greet Players"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(157, 6)
        '
        'PBUCONLicenceToolStripMenuItem
        '
        Me.PBUCONLicenceToolStripMenuItem.Name = "PBUCONLicenceToolStripMenuItem"
        Me.PBUCONLicenceToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.PBUCONLicenceToolStripMenuItem.Text = "PBUCON Licence"
        '
        'menuSettings
        '
        Me.menuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSettingsUseToopTips})
        Me.menuSettings.Name = "menuSettings"
        Me.menuSettings.Size = New System.Drawing.Size(57, 20)
        Me.menuSettings.Text = "Settings"
        '
        'menuSettingsUseToopTips
        '
        Me.menuSettingsUseToopTips.Name = "menuSettingsUseToopTips"
        Me.menuSettingsUseToopTips.Size = New System.Drawing.Size(137, 22)
        Me.menuSettingsUseToopTips.Text = "Use ToolTips"
        '
        'menuLanguages
        '
        Me.menuLanguages.Name = "menuLanguages"
        Me.menuLanguages.Size = New System.Drawing.Size(72, 20)
        Me.menuLanguages.Text = "Languages"
        '
        'menuHelp
        '
        Me.menuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuHelpDonate, Me.menuHelpRegister, Me.menuHelpForum, Me.menuHelpWiki})
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(41, 20)
        Me.menuHelp.Text = "Help"
        '
        'menuHelpDonate
        '
        Me.menuHelpDonate.Name = "menuHelpDonate"
        Me.menuHelpDonate.Size = New System.Drawing.Size(143, 22)
        Me.menuHelpDonate.Text = "Donate"
        '
        'menuHelpRegister
        '
        Me.menuHelpRegister.Name = "menuHelpRegister"
        Me.menuHelpRegister.Size = New System.Drawing.Size(143, 22)
        Me.menuHelpRegister.Text = "Register"
        '
        'menuHelpForum
        '
        Me.menuHelpForum.Name = "menuHelpForum"
        Me.menuHelpForum.Size = New System.Drawing.Size(143, 22)
        Me.menuHelpForum.Text = "Support Forum"
        '
        'menuHelpWiki
        '
        Me.menuHelpWiki.Name = "menuHelpWiki"
        Me.menuHelpWiki.Size = New System.Drawing.Size(143, 22)
        Me.menuHelpWiki.Text = "Wiki"
        '
        'ssMax
        '
        Me.ssMax.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sslProgress, Me.sslRconMax, Me.sslSponsor, Me.sslVersion, Me.sslConnectionDuration, Me.sslSystemTime})
        Me.ssMax.Location = New System.Drawing.Point(0, 651)
        Me.ssMax.Name = "ssMax"
        Me.ssMax.Size = New System.Drawing.Size(792, 22)
        Me.ssMax.TabIndex = 1
        Me.ssMax.Text = "StatusStrip1"
        '
        'sslProgress
        '
        Me.sslProgress.Name = "sslProgress"
        Me.sslProgress.Size = New System.Drawing.Size(100, 16)
        '
        'sslRconMax
        '
        Me.sslRconMax.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.sslRconMax.IsLink = True
        Me.sslRconMax.Name = "sslRconMax"
        Me.sslRconMax.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.sslRconMax.Size = New System.Drawing.Size(59, 17)
        Me.sslRconMax.Text = "RconMax"
        '
        'sslSponsor
        '
        Me.sslSponsor.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.sslSponsor.IsLink = True
        Me.sslSponsor.Name = "sslSponsor"
        Me.sslSponsor.Size = New System.Drawing.Size(422, 17)
        Me.sslSponsor.Spring = True
        Me.sslSponsor.Text = "Sponsor"
        '
        'sslVersion
        '
        Me.sslVersion.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.sslVersion.Name = "sslVersion"
        Me.sslVersion.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.sslVersion.Size = New System.Drawing.Size(65, 17)
        Me.sslVersion.Text = "Ver 0.0.0.0"
        '
        'sslConnectionDuration
        '
        Me.sslConnectionDuration.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.sslConnectionDuration.Name = "sslConnectionDuration"
        Me.sslConnectionDuration.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.sslConnectionDuration.Size = New System.Drawing.Size(71, 17)
        Me.sslConnectionDuration.Text = "0d 0h 0m 0s"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub

End Class
