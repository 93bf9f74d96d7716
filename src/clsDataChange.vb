''' <summary>
''' Holds one edited flag per settings control on frmRconMax, named after the control with a "b"
''' prefix. True means the control has been edited since its group was last reset. Every method here
''' must run on the UI thread. Windows Forms controls may only be changed on the thread that created
''' them. Also, Visual Basic keeps a separate default instance of frmRconMax per thread, so a call
''' from a worker thread would reach a form object other than the one on screen.
''' </summary>
Public Class clsDataChange
    ''' <summary>
    ''' Server-general flags start False when the class is created. ReSet_ServerGeneral clears all
    ''' of them, but not bdgvMapsRotation, which ReSet_Maps clears.
    ''' </summary>
    Private btxtServerGenHostName As Boolean
    ''' <summary>
    ''' Each text box flag in this block pairs with the control of the same name minus the "b".
    ''' ReSet_ServerGeneral clears it and restores that control's colours. The property of the same
    ''' name is the only public access to it.
    ''' </summary>
    Private btxtServerGenAdmin As Boolean
    Private btxtServerGenEmail As Boolean
    ''' <summary>
    ''' The lower-case "g" in Servergen does not stop this flag from matching its control, because
    ''' Visual Basic compares identifiers without regard to case. ReSet_ServerGeneral writes the
    ''' control as txtServergenLocation, the same spelling as the flag.
    ''' </summary>
    Private btxtServergenLocation As Boolean
    Private btxtServerGenWebSite As Boolean
    ''' <summary>
    ''' MinPing and MaxPing are two independent flags. Nothing in this class compares them or
    ''' requires one to be set when the other is.
    ''' </summary>
    Private btxtServerGenMinPing As Boolean
    Private btxtServerGenMaxPing As Boolean
    ''' <summary>
    ''' In either reset method, this flag's block is the only one where the flag and control names
    ''' differ by more than letter case.
    ''' </summary>
    Private btxtServerGentReConnectLimit As Boolean
    Private btxtServerGenMaxRate As Boolean
    Private btxtServergenTimeOut As Boolean
    Private btxtServergenConnectTimeOut As Boolean
    Private btxtServerGentTempBanDuration As Boolean
    ''' <summary>
    ''' The radio button, check box and combo box flags from here down are cleared by
    ''' ReSet_ServerGeneral without any recolouring.
    ''' </summary>
    Private brbServerGenFriendlyFire As Boolean
    Private brbServerGenSpectate As Boolean
    ''' <summary>
    ''' MaxClients and PrivateClients are text box flags even though they sit among the radio, check
    ''' and combo flags. ReSet_ServerGeneral restores both colours on their controls, unlike the
    ''' flags around them.
    ''' </summary>
    Private btxtServerGenMaxClients As Boolean
    Private btxtServerGenPrivateClients As Boolean
    ''' <summary>
    ''' Each of these flags is independent of its check box's own Checked value. This class never
    ''' reads any control, so a True flag says nothing about whether the box is ticked.
    ''' </summary>
    Private bchkServerGenAllowAnonymous As Boolean
    Private bchkServerGenDisableClientConsole As Boolean
    Private bchkServerGenFloodProtect As Boolean
    Private bchkServerGenAllowKillCam As Boolean
    Private bchkServerGenPure As Boolean
    Private bchkServerGenTeamBalance As Boolean
    Private bchkServerGenVoice As Boolean
    ''' <summary>
    ''' This voice-quality flag belongs to the only combo box that ReSet_ServerGeneral clears
    ''' without recolouring. All five game-type combo boxes are recoloured by ReSet_GameTypes.
    ''' </summary>
    Private bcmbServerGenVoiceQuality As Boolean
    Private bchkServerGenAllowVote As Boolean
    ''' <summary>
    ''' This flag stands for a whole DataGridView rather than a single-value control. It is declared
    ''' among the server-general flags, but only ReSet_Maps changes it.
    ''' </summary>
    Private bdgvMapsRotation As Boolean


    ''' <summary>
    ''' The game-type flags start False when the class is created, and ReSet_GameTypes clears all of
    ''' them.
    ''' </summary>
    Private btxtGameTypeTdmNumberOfLives As Boolean
    ''' <summary>
    ''' Each mode group follows the same seven-setting pattern: NumberOfLives,
    ''' GlobalBattleChatterProbability, PlayerRespawnDelay, RoundLimit, ScoreLimit, TimeLimit and
    ''' WaveRespawnDelay, with the mode abbreviation after "GameType".
    ''' </summary>
    Private btxtGameTypeTdmGlobalBattleChatterProbability As Boolean
    Private btxtGameTypeTdmPlayerRespawnDelay As Boolean
    Private btxtGameTypeTdmRoundLimit As Boolean
    Private btxtGameTypeTdmScoreLimit As Boolean
    Private btxtGameTypeTdmTimeLimit As Boolean
    Private btxtGameTypeTdmWaveRespawnDelay As Boolean


    ''' <summary>
    ''' The Dm group repeats the seven shared settings. Its properties are written with a lower-case
    ''' "dm" but reach these same fields.
    ''' </summary>
    Private btxtGameTypeDmNumberOfLives As Boolean
    Private btxtGameTypeDmGlobalBattleChatterProbability As Boolean
    Private btxtGameTypeDmPlayerRespawnDelay As Boolean
    Private btxtGameTypeDmRoundLimit As Boolean
    Private btxtGameTypeDmScoreLimit As Boolean
    Private btxtGameTypeDmTimeLimit As Boolean
    Private btxtGameTypeDmWaveRespawnDelay As Boolean

    ''' <summary>
    ''' The Dom group has only the shared seven, and ReSet_GameTypes recolours all seven of its
    ''' controls.
    ''' </summary>
    Private btxtGameTypeDomNumberOfLives As Boolean
    Private btxtGameTypeDomGlobalBattleChatterProbability As Boolean
    Private btxtGameTypeDomPlayerRespawnDelay As Boolean
    Private btxtGameTypeDomRoundLimit As Boolean
    Private btxtGameTypeDomScoreLimit As Boolean
    Private btxtGameTypeDomTimeLimit As Boolean
    Private btxtGameTypeDomWaveRespawnDelay As Boolean

    ''' <summary>
    ''' The Koth flags use the same seven names, and their properties are declared in the same case
    ''' as the fields.
    ''' </summary>
    Private btxtGameTypeKothNumberOfLives As Boolean
    Private btxtGameTypeKothGlobalBattleChatterProbability As Boolean
    Private btxtGameTypeKothPlayerRespawnDelay As Boolean
    Private btxtGameTypeKothRoundLimit As Boolean
    Private btxtGameTypeKothScoreLimit As Boolean
    Private btxtGameTypeKothTimeLimit As Boolean
    Private btxtGameTypeKothWaveRespawnDelay As Boolean

    ''' <summary>
    ''' Sd starts with the shared seven and adds five settings of its own from RoundSwitch onward.
    ''' One of those five is the MultiBomb combo box.
    ''' </summary>
    Private btxtGameTypeSdNumberOfLives As Boolean
    Private btxtGameTypeSdGlobalBattleChatterProbability As Boolean
    Private btxtGameTypeSdPlayerRespawnDelay As Boolean
    Private btxtGameTypeSdRoundLimit As Boolean
    Private btxtGameTypeSdScoreLimit As Boolean
    Private btxtGameTypeSdTimeLimit As Boolean
    Private btxtGameTypeSdWaveRespawnDelay As Boolean
    Private btxtGameTypeSdRoundSwitch As Boolean
    ''' <summary>
    ''' MultiBomb is the only Sd flag tied to a combo box rather than a text box. The reset gives
    ''' that combo box the same clean colour pair as the text boxes.
    ''' </summary>
    Private bcmbGameTypeSdMultiBomb As Boolean
    Private btxtGameTypeSdPlantTime As Boolean
    Private btxtGameTypeSdBombTimer As Boolean
    Private btxtGameTypeSdDefuseTime As Boolean

    ''' <summary>
    ''' Ctf has the shared seven plus five more, and EnemyCarrier is its combo box flag.
    ''' </summary>
    Private btxtGameTypeCtfNumberOfLives As Boolean
    Private btxtGameTypeCtfGlobalBattleChatterProbability As Boolean
    Private btxtGameTypeCtfPlayerRespawnDelay As Boolean
    Private btxtGameTypeCtfRoundLimit As Boolean
    Private btxtGameTypeCtfScoreLimit As Boolean
    Private btxtGameTypeCtfTimeLimit As Boolean
    Private btxtGameTypeCtfWaveRespawnDelay As Boolean
    Private btxtGameTypeCtfRoundSwitch As Boolean
    Private bcmbGameTypeCtfEnemyCarrier As Boolean
    Private btxtGameTypeCtfFlagRespawnTime As Boolean
    Private btxtGameTypeCtfIdleFlagReturnTime As Boolean
    Private btxtGameTypeCtfTouchReturn As Boolean

    ''' <summary>
    ''' Sab has the same extra settings as Sd (RoundSwitch, PlantTime, BombTimer, DefuseTime), but
    ''' its combo box flag is HotPotato instead of MultiBomb.
    ''' </summary>
    Private btxtGameTypeSabNumberOfLives As Boolean
    Private btxtGameTypeSabGlobalBattleChatterProbability As Boolean
    Private btxtGameTypeSabPlayerRespawnDelay As Boolean
    Private btxtGameTypeSabRoundLimit As Boolean
    Private btxtGameTypeSabScoreLimit As Boolean
    Private btxtGameTypeSabTimeLimit As Boolean
    Private btxtGameTypeSabWaveRespawnDelay As Boolean
    Private btxtGameTypeSabRoundSwitch As Boolean
    Private bcmbGameTypeSabHotPotato As Boolean
    Private btxtGameTypeSabPlantTime As Boolean
    Private btxtGameTypeSabBombTimer As Boolean
    Private btxtGameTypeSabDefuseTime As Boolean

    ''' <summary>
    ''' The Twar group has no PlayerRespawnDelay or WaveRespawnDelay. Its lives and chatter settings
    ''' are named NoOfLives and BattleChatter, unlike the other modes.
    ''' </summary>
    Private btxtGameTypeTwarNoOfLives As Boolean
    ''' <summary>
    ''' Because Twar uses the name BattleChatter, a text search for GlobalBattleChatterProbability
    ''' finds the other seven modes but not this control or its flag.
    ''' </summary>
    Private btxtGameTypeTwarBattleChatter As Boolean
    Private btxtGameTypeTwarRoundLimit As Boolean
    Private btxtGameTypeTwarScoreLimit As Boolean
    Private btxtGameTypeTwarTimeLimit As Boolean
    Private btxtGameTypeTwarRoundSwitch As Boolean
    Private btxtGameTypeTwarCaptureTime As Boolean
    Private btxtGameTypeTwarCaptureAccelBonus As Boolean
    Private btxtGameTypeTwarCaptureAccelLimit As Boolean
    Private btxtGameTypeTwarFinalFlightFlagRespawnPenalty As Boolean
    Private btxtGameTypeTwarFinalFlightTimeLimit As Boolean
    Private btxtGameTypeTwarNeutralFlagLockTime As Boolean
    Private btxtGameTypeTwarSecondaryInfluencerBonus As Boolean
    ''' <summary>
    ''' ShowEnemyCount is one of two Twar combo box flags. The other is Menabled.
    ''' </summary>
    Private bcmbGameTypeTwarShowEnemyCount As Boolean
    Private btxtGameTypeTwarSpawnPointFacingAngle As Boolean

    ''' <summary>
    ''' The twelve flags from here down are the Twar settings with an "M" after "Twar". Only
    ''' Menabled among them belongs to a combo box, and the other eleven belong to text boxes.
    ''' </summary>
    Private bcmbGameTypeTwarMenabled As Boolean
    Private btxtGameTypeTwarMartillery As Boolean
    Private btxtGameTypeTwarMblitzriegTime As Boolean
    Private btxtGameTypeTwarMdogs As Boolean
    Private btxtGameTypeTwarMflagCap As Boolean
    Private btxtGameTypeTwarMkamikaze As Boolean
    Private btxtGameTypeTwarMkillPlayer As Boolean
    Private btxtGameTypeTwarMmax As Boolean
    Private btxtGameTypeTwarMmaxMultiplier As Boolean
    Private btxtGameTypeTwarMmultiplierBonus As Boolean
    Private btxtGameTypeTwarMmultiplierBonusLimit As Boolean
    Private btxtGameTypeTwarMradar As Boolean
    ''' <summary>
    ''' Clears every game-type flag and restores the clean colours on each matching control. It
    ''' covers the Twar, Sab, Ctf, Sd, Tdm, Dm, Dom and Koth groups. Server-general settings and the
    ''' map rotation are left alone. To add a setting, declare its flag and property and add a
    ''' matching block here. Otherwise a reset leaves that flag True.
    ''' </summary>
    Public Sub ReSet_GameTypes()

        ' In each block, the flag is cleared and then the control of the same name, without the
        ' "b", gets both the clean back and text colours. Both colours are set so no edited colour
        ' is left in either.
        btxtGameTypeTwarNoOfLives = False
        ' With evaluates the form's default-instance control once and applies both colour writes
        ' to it. A control name missing from frmRconMax is a compile error here, not a runtime
        ' failure.
        With frmRconMax.txtGameTypeTwarNoOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' If a colour assignment throws, that block's flag is already False while its control
        ' keeps the old colours. Every later block in the method is then skipped.
        btxtGameTypeTwarBattleChatter = False
        With frmRconMax.txtGameTypeTwarBattleChatter
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarRoundLimit = False
        With frmRconMax.txtGameTypeTwarRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' Example: if only txtGameTypeTwarScoreLimit and txtGameTypeSabPlantTime are True, both
        ' are False afterwards and both controls show the clean colour pair. Controls that were
        ' never edited are recoloured as well, which leaves them looking the same.
        btxtGameTypeTwarScoreLimit = False
        With frmRconMax.txtGameTypeTwarScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarTimeLimit = False
        With frmRconMax.txtGameTypeTwarTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarRoundSwitch = False
        With frmRconMax.txtGameTypeTwarRoundSwitch
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' The flags here are not linked to one another, so clearing CaptureTime has no effect on
        ' the two CaptureAccel flags that follow until their own blocks run.
        btxtGameTypeTwarCaptureTime = False
        With frmRconMax.txtGameTypeTwarCaptureTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarCaptureAccelBonus = False
        With frmRconMax.txtGameTypeTwarCaptureAccelBonus
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarCaptureAccelLimit = False
        With frmRconMax.txtGameTypeTwarCaptureAccelLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' FinalFlightFlagRespawnPenalty and FinalFlightTimeLimit are separate flags and separate
        ' text boxes, and each is reset in its own block.
        btxtGameTypeTwarFinalFlightFlagRespawnPenalty = False
        With frmRconMax.txtGameTypeTwarFinalFlightFlagRespawnPenalty
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarFinalFlightTimeLimit = False
        With frmRconMax.txtGameTypeTwarFinalFlightTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarNeutralFlagLockTime = False
        With frmRconMax.txtGameTypeTwarNeutralFlagLockTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' SecondaryInfluencerBonus is a text box. The combo box block for ShowEnemyCount follows
        ' it.
        btxtGameTypeTwarSecondaryInfluencerBonus = False
        With frmRconMax.txtGameTypeTwarSecondaryInfluencerBonus
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' Combo boxes get the same clean colour pair as the text boxes.
        bcmbGameTypeTwarShowEnemyCount = False
        With frmRconMax.cmbGameTypeTwarShowEnemyCount
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' SpawnPointFacingAngle is the last of the fifteen Twar settings without the "M". The
        ' twelve M settings come next.
        btxtGameTypeTwarSpawnPointFacingAngle = False
        With frmRconMax.txtGameTypeTwarSpawnPointFacingAngle
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' The Twar fields with the extra "M" after "Twar" are reset here along with the rest of
        ' Twar. ReSet_GameTypes is the only reset that clears them.
        bcmbGameTypeTwarMenabled = False
        With frmRconMax.cmbGameTypeTwarMenabled
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' Martillery through Mradar are all text boxes, so each of these eleven blocks targets a
        ' txt control and only Menabled above targets a cmb control.
        btxtGameTypeTwarMartillery = False
        With frmRconMax.txtGameTypeTwarMartillery
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarMblitzriegTime = False
        With frmRconMax.txtGameTypeTwarMblitzriegTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarMdogs = False
        With frmRconMax.txtGameTypeTwarMdogs
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarMflagCap = False
        With frmRconMax.txtGameTypeTwarMflagCap
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarMkamikaze = False
        With frmRconMax.txtGameTypeTwarMkamikaze
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarMkillPlayer = False
        With frmRconMax.txtGameTypeTwarMkillPlayer
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' Mmax and MmaxMultiplier are distinct flags and distinct controls. Each has its own
        ' block, so clearing one never clears the other.
        btxtGameTypeTwarMmax = False
        With frmRconMax.txtGameTypeTwarMmax
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarMmaxMultiplier = False
        With frmRconMax.txtGameTypeTwarMmaxMultiplier
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' MmultiplierBonus and MmultiplierBonusLimit also get one block each, although one name
        ' begins with the other.
        btxtGameTypeTwarMmultiplierBonus = False
        With frmRconMax.txtGameTypeTwarMmultiplierBonus
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTwarMmultiplierBonusLimit = False
        With frmRconMax.txtGameTypeTwarMmultiplierBonusLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' Mradar is the last Twar block. When it finishes, all 27 Twar flags (15 plain and 12 with
        ' the "M") are False.
        btxtGameTypeTwarMradar = False
        With frmRconMax.txtGameTypeTwarMradar
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' Sab uses the seven settings shared by most modes plus RoundSwitch, HotPotato, PlantTime,
        ' BombTimer and DefuseTime.
        btxtGameTypeSabNumberOfLives = False
        ' The Sab blocks start with the shared seven and then run through its five extra settings,
        ' in the same order as the field declarations.
        With frmRconMax.txtGameTypeSabNumberOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabGlobalBattleChatterProbability = False
        With frmRconMax.txtGameTypeSabGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabPlayerRespawnDelay = False
        With frmRconMax.txtGameTypeSabPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabRoundLimit = False
        With frmRconMax.txtGameTypeSabRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabScoreLimit = False
        With frmRconMax.txtGameTypeSabScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabTimeLimit = False
        With frmRconMax.txtGameTypeSabTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabWaveRespawnDelay = False
        With frmRconMax.txtGameTypeSabWaveRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabRoundSwitch = False
        With frmRconMax.txtGameTypeSabRoundSwitch
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' HotPotato is Sab's only combo box. Its block has the same shape as a text box block
        ' because both controls inherit BackColor and ForeColor from Control.
        bcmbGameTypeSabHotPotato = False
        With frmRconMax.cmbGameTypeSabHotPotato
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabPlantTime = False
        With frmRconMax.txtGameTypeSabPlantTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSabBombTimer = False
        With frmRconMax.txtGameTypeSabBombTimer
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' After DefuseTime, all twelve Sab flags are False.
        btxtGameTypeSabDefuseTime = False
        With frmRconMax.txtGameTypeSabDefuseTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' Ctf adds RoundSwitch, EnemyCarrier, FlagRespawnTime, IdleFlagReturnTime and TouchReturn
        ' to the shared seven.
        btxtGameTypeCtfNumberOfLives = False
        ' The twelve Ctf blocks list the shared seven first, matching the order of its fields.
        With frmRconMax.txtGameTypeCtfNumberOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfGlobalBattleChatterProbability = False
        With frmRconMax.txtGameTypeCtfGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfPlayerRespawnDelay = False
        With frmRconMax.txtGameTypeCtfPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfRoundLimit = False
        With frmRconMax.txtGameTypeCtfRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfScoreLimit = False
        With frmRconMax.txtGameTypeCtfScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfTimeLimit = False
        With frmRconMax.txtGameTypeCtfTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfWaveRespawnDelay = False
        With frmRconMax.txtGameTypeCtfWaveRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfRoundSwitch = False
        With frmRconMax.txtGameTypeCtfRoundSwitch
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' EnemyCarrier is the Ctf combo box, and the reset reaches it as
        ' cmbGameTypeCtfEnemyCarrier, its flag's name without the "b".
        bcmbGameTypeCtfEnemyCarrier = False
        With frmRconMax.cmbGameTypeCtfEnemyCarrier
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfFlagRespawnTime = False
        With frmRconMax.txtGameTypeCtfFlagRespawnTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeCtfIdleFlagReturnTime = False
        With frmRconMax.txtGameTypeCtfIdleFlagReturnTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' TouchReturn is the last Ctf block. After it, all twelve Ctf flags are False.
        btxtGameTypeCtfTouchReturn = False
        With frmRconMax.txtGameTypeCtfTouchReturn
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With


        ' Here the Sd-only settings are reset before Sd's shared seven. Each block is independent,
        ' so the order within this method has no effect.
        btxtGameTypeSdRoundSwitch = False
        With frmRconMax.txtGameTypeSdRoundSwitch
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        ' MultiBomb is Sd's combo box, and it gets the same clean pair as the text boxes.
        bcmbGameTypeSdMultiBomb = False
        With frmRconMax.cmbGameTypeSdMultiBomb
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdPlantTime = False
        With frmRconMax.txtGameTypeSdPlantTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdBombTimer = False
        With frmRconMax.txtGameTypeSdBombTimer
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdDefuseTime = False
        With frmRconMax.txtGameTypeSdDefuseTime
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' The seven shared Sd settings follow. Together with the five above, all twelve Sd flags
        ' are cleared.
        btxtGameTypeSdNumberOfLives = False
        With frmRconMax.txtGameTypeSdNumberOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdGlobalBattleChatterProbability = False
        With frmRconMax.txtGameTypeSdGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdPlayerRespawnDelay = False
        With frmRconMax.txtGameTypeSdPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdRoundLimit = False
        With frmRconMax.txtGameTypeSdRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdScoreLimit = False
        With frmRconMax.txtGameTypeSdScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdTimeLimit = False
        With frmRconMax.txtGameTypeSdTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeSdWaveRespawnDelay = False
        With frmRconMax.txtGameTypeSdWaveRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' Tdm, Dm, Dom and Koth each have only the shared seven settings.
        btxtGameTypeTdmNumberOfLives = False
        With frmRconMax.txtGameTypeTdmNumberOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTdmGlobalBattleChatterProbability = False
        With frmRconMax.txtGameTypeTdmGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTdmPlayerRespawnDelay = False
        With frmRconMax.txtGameTypeTdmPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTdmRoundLimit = False
        With frmRconMax.txtGameTypeTdmRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTdmScoreLimit = False
        With frmRconMax.txtGameTypeTdmScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTdmTimeLimit = False
        With frmRconMax.txtGameTypeTdmTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeTdmWaveRespawnDelay = False
        With frmRconMax.txtGameTypeTdmWaveRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With


        ' The Dm blocks have the same shape as the Tdm blocks. Because "Dm" is part of "Tdm",
        ' txtGameTypeDmNumberOfLives and txtGameTypeTdmNumberOfLives are different controls, and
        ' both must be listed.
        btxtGameTypeDmNumberOfLives = False
        With frmRconMax.txtGameTypeDmNumberOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDmGlobalBattleChatterProbability = False
        With frmRconMax.txtGameTypeDmGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDmPlayerRespawnDelay = False
        With frmRconMax.txtGameTypeDmPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDmRoundLimit = False
        With frmRconMax.txtGameTypeDmRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDmScoreLimit = False
        With frmRconMax.txtGameTypeDmScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDmTimeLimit = False
        With frmRconMax.txtGameTypeDmTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDmWaveRespawnDelay = False
        With frmRconMax.txtGameTypeDmWaveRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' Dom has the same seven settings, and txtGameTypeDom and txtGameTypeDm controls are
        ' distinct even though the names start alike.
        btxtGameTypeDomNumberOfLives = False
        With frmRconMax.txtGameTypeDomNumberOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDomGlobalBattleChatterProbability = False
        With frmRconMax.txtGameTypeDomGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDomPlayerRespawnDelay = False
        With frmRconMax.txtGameTypeDomPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDomRoundLimit = False
        With frmRconMax.txtGameTypeDomRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDomScoreLimit = False
        With frmRconMax.txtGameTypeDomScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDomTimeLimit = False
        With frmRconMax.txtGameTypeDomTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeDomWaveRespawnDelay = False
        With frmRconMax.txtGameTypeDomWaveRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With


        ' Koth is the last group. When its seven blocks finish, all 91 game-type flags are False
        ' and 91 controls, 86 text boxes and 5 combo boxes, carry the clean colour pair.
        btxtGameTypeKothNumberOfLives = False
        With frmRconMax.txtGameTypeKothNumberOfLives
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeKothGlobalBattleChatterProbability = False
        With frmRconMax.txtGameTypeKothGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeKothPlayerRespawnDelay = False
        With frmRconMax.txtGameTypeKothPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeKothRoundLimit = False
        With frmRconMax.txtGameTypeKothRoundLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeKothScoreLimit = False
        With frmRconMax.txtGameTypeKothScoreLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeKothTimeLimit = False
        With frmRconMax.txtGameTypeKothTimeLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
        btxtGameTypeKothWaveRespawnDelay = False
        With frmRconMax.txtGameTypeKothWaveRespawnDelay
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With
    End Sub

    ''' <summary>
    ''' Every property below only stores or returns its flag. Setting one to True does not colour
    ''' its control, and setting one to False does not restore colours. Only the ReSet_ methods
    ''' clear a flag and recolour together.
    ''' </summary>
    Public Property txtGameTypeTwarMradar() As Boolean
        Get
            ' The getter returns the stored flag unchanged. Reading it never touches the form, so
            ' it can be called as often as needed with no effect on the display.
            Return btxtGameTypeTwarMradar
        End Get
        Set(ByVal value As Boolean)
            ' Assigning True a second time leaves the flag True. Nothing counts edits, so one edit
            ' and many give the same state.
            btxtGameTypeTwarMradar = value
        End Set
    End Property

    ''' <summary>
    ''' The property has exactly the name of the control txtGameTypeTwarMmultiplierBonusLimit, so
    ''' the flag and the control can be paired by one identifier.
    ''' </summary>
    Public Property txtGameTypeTwarMmultiplierBonusLimit() As Boolean
        Get
            Return btxtGameTypeTwarMmultiplierBonusLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMmultiplierBonusLimit = value
        End Set
    End Property

    ''' <summary>
    ''' Reading returns the last value assigned, or False if nothing has been assigned since the
    ''' class was created or since the last ReSet_GameTypes.
    ''' </summary>
    Public Property txtGameTypeTwarMmultiplierBonus() As Boolean
        Get
            Return btxtGameTypeTwarMmultiplierBonus
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMmultiplierBonus = value
        End Set
    End Property

    ''' <summary>
    ''' This property is independent of txtGameTypeTwarMmax below, and setting one never changes the
    ''' other.
    ''' </summary>
    Public Property txtGameTypeTwarMmaxMultiplier() As Boolean
        Get
            Return btxtGameTypeTwarMmaxMultiplier
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMmaxMultiplier = value
        End Set
    End Property

    ''' <summary>
    ''' ReSet_GameTypes clears this flag along with the other eleven M flags.
    ''' </summary>
    Public Property txtGameTypeTwarMmax() As Boolean
        Get
            Return btxtGameTypeTwarMmax
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMmax = value
        End Set
    End Property

    Public Property txtGameTypeTwarMkillPlayer() As Boolean
        Get
            Return btxtGameTypeTwarMkillPlayer
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMkillPlayer = value
        End Set
    End Property

    Public Property txtGameTypeTwarMkamikaze() As Boolean
        Get
            Return btxtGameTypeTwarMkamikaze
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMkamikaze = value
        End Set
    End Property

    ''' <summary>
    ''' Like every setter in this class, it takes either value without checking the control's
    ''' current text.
    ''' </summary>
    Public Property txtGameTypeTwarMflagCap() As Boolean
        Get
            Return btxtGameTypeTwarMflagCap
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMflagCap = value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter use only the private field, so the property works whether or not
    ''' frmRconMax has been shown.
    ''' </summary>
    Public Property txtGameTypeTwarMdogs() As Boolean
        Get
            Return btxtGameTypeTwarMdogs
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMdogs = value
        End Set
    End Property

    Public Property txtGameTypeTwarMblitzriegTime() As Boolean
        Get
            Return btxtGameTypeTwarMblitzriegTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMblitzriegTime = value
        End Set
    End Property

    Public Property txtGameTypeTwarMartillery() As Boolean
        Get
            Return btxtGameTypeTwarMartillery
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarMartillery = value
        End Set
    End Property

    ''' <summary>
    ''' The property carries the cmb prefix of its combo box, cmbGameTypeTwarMenabled, rather than
    ''' txt.
    ''' </summary>
    Public Property cmbGameTypeTwarMenabled() As Boolean
        Get
            Return bcmbGameTypeTwarMenabled
        End Get
        Set(ByVal value As Boolean)
            bcmbGameTypeTwarMenabled = value
        End Set
    End Property


    ''' <summary>
    ''' The property is paired with the text box of the same name. ReSet_GameTypes looks up that
    ''' control on frmRconMax by this name.
    ''' </summary>
    Public Property txtGameTypeTwarSpawnPointFacingAngle() As Boolean
        Get
            Return btxtGameTypeTwarSpawnPointFacingAngle
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarSpawnPointFacingAngle = value
        End Set
    End Property

    ''' <summary>
    ''' This is one of five combo box flags in the game-type group. The others are Menabled,
    ''' HotPotato, EnemyCarrier and MultiBomb.
    ''' </summary>
    Public Property cmbGameTypeTwarShowEnemyCount() As Boolean
        Get
            Return bcmbGameTypeTwarShowEnemyCount
        End Get
        Set(ByVal value As Boolean)
            bcmbGameTypeTwarShowEnemyCount = value
        End Set
    End Property

    Public Property txtGameTypeTwarSecondaryInfluencerBonus() As Boolean
        Get
            Return btxtGameTypeTwarSecondaryInfluencerBonus
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarSecondaryInfluencerBonus = value
        End Set
    End Property

    Public Property txtGameTypeTwarNeutralFlagLockTime() As Boolean
        Get
            Return btxtGameTypeTwarNeutralFlagLockTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarNeutralFlagLockTime = value
        End Set
    End Property

    Public Property txtGameTypeTwarFinalFlightTimeLimit() As Boolean
        Get
            Return btxtGameTypeTwarFinalFlightTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarFinalFlightTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypeTwarFinalFlightFlagRespawnPenalty() As Boolean
        Get
            Return btxtGameTypeTwarFinalFlightFlagRespawnPenalty
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarFinalFlightFlagRespawnPenalty = value
        End Set
    End Property

    Public Property txtGameTypeTwarCaptureAccelLimit() As Boolean
        Get
            Return btxtGameTypeTwarCaptureAccelLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarCaptureAccelLimit = value
        End Set
    End Property

    Public Property txtGameTypeTwarCaptureAccelBonus() As Boolean
        Get
            Return btxtGameTypeTwarCaptureAccelBonus
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarCaptureAccelBonus = value
        End Set
    End Property

    Public Property txtGameTypeTwarCaptureTime() As Boolean
        Get
            Return btxtGameTypeTwarCaptureTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarCaptureTime = value
        End Set
    End Property

    Public Property txtGameTypeTwarRoundSwitch() As Boolean
        Get
            Return btxtGameTypeTwarRoundSwitch
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarRoundSwitch = value
        End Set
    End Property

    Public Property txtGameTypeTwarTimeLimit() As Boolean
        Get
            Return btxtGameTypeTwarTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypeTwarScoreLimit() As Boolean
        Get
            Return btxtGameTypeTwarScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarScoreLimit = value
        End Set
    End Property

    Public Property txtGameTypeTwarRoundLimit() As Boolean
        Get
            Return btxtGameTypeTwarRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarRoundLimit = value
        End Set
    End Property

    ''' <summary>
    ''' Code that builds the name GlobalBattleChatterProbability for each mode will not reach Twar,
    ''' whose property, field and control all use the short name BattleChatter.
    ''' </summary>
    Public Property txtGameTypeTwarBattleChatter() As Boolean
        Get
            Return btxtGameTypeTwarBattleChatter
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarBattleChatter = value
        End Set
    End Property

    ''' <summary>
    ''' The property, field and control all use the short form NoOfLives, while the other modes use
    ''' NumberOfLives.
    ''' </summary>
    Public Property txtGameTypeTwarNoOfLives() As Boolean
        Get
            Return btxtGameTypeTwarNoOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTwarNoOfLives = value
        End Set
    End Property

    ''' <summary>
    ''' Sab's extra settings come first in its property group, the reverse of the field order.
    ''' Declaration order has no effect on behaviour.
    ''' </summary>
    Public Property txtGameTypeSabRoundSwitch() As Boolean
        Get
            Return btxtGameTypeSabRoundSwitch
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabRoundSwitch = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the flag for the combo box cmbGameTypeSabHotPotato, which ReSet_GameTypes recolours.
    ''' </summary>
    Public Property cmbGameTypeSabHotPotato() As Boolean
        Get
            Return bcmbGameTypeSabHotPotato
        End Get
        Set(ByVal value As Boolean)
            bcmbGameTypeSabHotPotato = value
        End Set
    End Property

    Public Property txtGameTypeSabPlantTime() As Boolean
        Get
            Return btxtGameTypeSabPlantTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabPlantTime = value
        End Set
    End Property

    Public Property txtGameTypeSabBombTimer() As Boolean
        Get
            Return btxtGameTypeSabBombTimer
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabBombTimer = value
        End Set
    End Property

    Public Property txtGameTypeSabDefuseTime() As Boolean
        Get
            Return btxtGameTypeSabDefuseTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabDefuseTime = value
        End Set
    End Property

    Public Property txtGameTypeSabWaveRespawnDelay() As Boolean
        Get
            Return btxtGameTypeSabWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabWaveRespawnDelay = value
        End Set
    End Property
    Public Property txtGameTypeSabTimeLimit() As Boolean
        Get
            Return btxtGameTypeSabTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabTimeLimit = value
        End Set
    End Property
    Public Property txtGameTypeSabScoreLimit() As Boolean
        Get
            Return btxtGameTypeSabScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabScoreLimit = value
        End Set
    End Property
    Public Property txtGameTypeSabRoundLimit() As Boolean
        Get
            Return btxtGameTypeSabRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabRoundLimit = value
        End Set
    End Property
    Public Property txtGameTypeSabPlayerRespawnDelay() As Boolean
        Get
            Return btxtGameTypeSabPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabPlayerRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeSabNumberOfLives() As Boolean
        Get
            Return btxtGameTypeSabNumberOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabNumberOfLives = value
        End Set
    End Property

    Public Property txtGameTypeSabGlobalBattleChatterProbability() As Boolean
        Get
            Return btxtGameTypeSabGlobalBattleChatterProbability
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSabGlobalBattleChatterProbability = value
        End Set
    End Property

    ''' <summary>
    ''' RoundSwitch exists in Twar, Sab, Ctf and Sd as four separate flags, so setting one mode's
    ''' RoundSwitch leaves the other three as they were.
    ''' </summary>
    Public Property txtGameTypeCtfRoundSwitch() As Boolean
        Get
            Return btxtGameTypeCtfRoundSwitch
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfRoundSwitch = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with cmbGameTypeCtfEnemyCarrier, which is Ctf's only combo box.
    ''' </summary>
    Public Property cmbGameTypeCtfEnemyCarrier() As Boolean
        Get
            Return bcmbGameTypeCtfEnemyCarrier
        End Get
        Set(ByVal value As Boolean)
            bcmbGameTypeCtfEnemyCarrier = value
        End Set
    End Property

    Public Property txtGameTypeCtfFlagRespawnTime() As Boolean
        Get
            Return btxtGameTypeCtfFlagRespawnTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfFlagRespawnTime = value
        End Set
    End Property

    Public Property txtGameTypeCtfIdleFlagReturnTime() As Boolean
        Get
            Return btxtGameTypeCtfIdleFlagReturnTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfIdleFlagReturnTime = value
        End Set
    End Property

    Public Property txtGameTypeCtfTouchReturn() As Boolean
        Get
            Return btxtGameTypeCtfTouchReturn
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfTouchReturn = value
        End Set
    End Property

    Public Property txtGameTypeCtfWaveRespawnDelay() As Boolean
        Get
            Return btxtGameTypeCtfWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfWaveRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeCtfTimeLimit() As Boolean
        Get
            Return btxtGameTypeCtfTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypeCtfScoreLimit() As Boolean
        Get
            Return btxtGameTypeCtfScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfScoreLimit = value
        End Set
    End Property

    Public Property txtGameTypeCtfRoundLimit() As Boolean
        Get
            Return btxtGameTypeCtfRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfRoundLimit = value
        End Set
    End Property

    Public Property txtGameTypeCtfPlayerRespawnDelay() As Boolean
        Get
            Return btxtGameTypeCtfPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfPlayerRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeCtfNumberOfLives() As Boolean
        Get
            Return btxtGameTypeCtfNumberOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfNumberOfLives = value
        End Set
    End Property

    Public Property txtGameTypeCtfGlobalBattleChatterProbability() As Boolean
        Get
            Return btxtGameTypeCtfGlobalBattleChatterProbability
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeCtfGlobalBattleChatterProbability = value
        End Set
    End Property

    ''' <summary>
    ''' The Sd properties follow the same extra-settings-first order as Sab and Ctf.
    ''' </summary>
    Public Property txtGameTypeSdRoundSwitch() As Boolean
        Get
            Return btxtGameTypeSdRoundSwitch
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdRoundSwitch = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the flag for the combo box cmbGameTypeSdMultiBomb.
    ''' </summary>
    Public Property cmbGameTypeSdMultiBomb() As Boolean
        Get
            Return bcmbGameTypeSdMultiBomb
        End Get
        Set(ByVal value As Boolean)
            bcmbGameTypeSdMultiBomb = value
        End Set
    End Property

    ''' <summary>
    ''' Sd and Sab both have PlantTime, BombTimer and DefuseTime. Only the mode abbreviation in the
    ''' name tells the pairs apart, so a wrong letter would set the other mode's flag.
    ''' </summary>
    Public Property txtGameTypeSdPlantTime() As Boolean
        Get
            Return btxtGameTypeSdPlantTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdPlantTime = value
        End Set
    End Property

    Public Property txtGameTypeSdBombTimer() As Boolean
        Get
            Return btxtGameTypeSdBombTimer
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdBombTimer = value
        End Set
    End Property

    Public Property txtGameTypeSdDefuseTime() As Boolean
        Get
            Return btxtGameTypeSdDefuseTime
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdDefuseTime = value
        End Set
    End Property

    Public Property txtGameTypeSdWaveRespawnDelay() As Boolean
        Get
            Return btxtGameTypeSdWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdWaveRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeSdTimeLimit() As Boolean
        Get
            Return btxtGameTypeSdTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypeSdScoreLimit() As Boolean
        Get
            Return btxtGameTypeSdScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdScoreLimit = value
        End Set
    End Property

    Public Property txtGameTypeSdRoundLimit() As Boolean
        Get
            Return btxtGameTypeSdRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdRoundLimit = value
        End Set
    End Property

    Public Property txtGameTypeSdPlayerRespawnDelay() As Boolean
        Get
            Return btxtGameTypeSdPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdPlayerRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeSdNumberOfLives() As Boolean
        Get
            Return btxtGameTypeSdNumberOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdNumberOfLives = value
        End Set
    End Property

    Public Property txtGameTypeSdGlobalBattleChatterProbability() As Boolean
        Get
            Return btxtGameTypeSdGlobalBattleChatterProbability
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeSdGlobalBattleChatterProbability = value
        End Set
    End Property

    ''' <summary>
    ''' The Koth properties run from WaveRespawnDelay back to NumberOfLives, and each still reaches
    ''' the Koth field of the same setting.
    ''' </summary>
    Public Property txtGameTypeKothWaveRespawnDelay() As Boolean
        Get
            Return btxtGameTypeKothWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeKothWaveRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeKothTimeLimit() As Boolean
        Get
            Return btxtGameTypeKothTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeKothTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypeKothScoreLimit() As Boolean
        Get
            Return btxtGameTypeKothScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeKothScoreLimit = value
        End Set
    End Property

    Public Property txtGameTypeKothRoundLimit() As Boolean
        Get
            Return btxtGameTypeKothRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeKothRoundLimit = value
        End Set
    End Property

    Public Property txtGameTypeKothPlayerRespawnDelay() As Boolean
        Get
            Return btxtGameTypeKothPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeKothPlayerRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeKothNumberOfLives() As Boolean
        Get
            Return btxtGameTypeKothNumberOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeKothNumberOfLives = value
        End Set
    End Property

    Public Property txtGameTypeKothGlobalBattleChatterProbability() As Boolean
        Get
            Return btxtGameTypeKothGlobalBattleChatterProbability
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeKothGlobalBattleChatterProbability = value
        End Set
    End Property


    ''' <summary>
    ''' The Dom and Dm properties use a lower-case "dom" or "dm" in their names. Visual Basic names
    ''' ignore case, so these are the same names as the controls txtGameTypeDom... and
    ''' txtGameTypeDm.... Only case-sensitive lookups by string, such as reflection, would treat
    ''' them as different.
    ''' </summary>
    Public Property txtGameTypedomWaveRespawnDelay() As Boolean
        Get
            ' Returns the Dom field, which is spelled with a capital "D". The lower-case property
            ' name does not create a second field.
            Return btxtGameTypeDomWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDomWaveRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypedomTimeLimit() As Boolean
        Get
            Return btxtGameTypeDomTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDomTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypedomScoreLimit() As Boolean
        Get
            Return btxtGameTypeDomScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDomScoreLimit = value
        End Set
    End Property

    Public Property txtGameTypedomRoundLimit() As Boolean
        Get
            Return btxtGameTypeDomRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDomRoundLimit = value
        End Set
    End Property

    Public Property txtGameTypedomPlayerRespawnDelay() As Boolean
        Get
            Return btxtGameTypeDomPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDomPlayerRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypedomNumberOfLives() As Boolean
        Get
            Return btxtGameTypeDomNumberOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDomNumberOfLives = value
        End Set
    End Property

    Public Property txtGameTypedomGlobalBattleChatterProbability() As Boolean
        Get
            Return btxtGameTypeDomGlobalBattleChatterProbability
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDomGlobalBattleChatterProbability = value
        End Set
    End Property

    ''' <summary>
    ''' The Dm properties reach the capital-D fields in the same way. For example,
    ''' txtGameTypedmTimeLimit reads and writes btxtGameTypeDmTimeLimit.
    ''' </summary>
    Public Property txtGameTypedmWaveRespawnDelay() As Boolean
        Get
            Return btxtGameTypeDmWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDmWaveRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypedmTimeLimit() As Boolean
        Get
            Return btxtGameTypeDmTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDmTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypedmScoreLimit() As Boolean
        Get
            Return btxtGameTypeDmScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDmScoreLimit = value
        End Set
    End Property

    Public Property txtGameTypedmRoundLimit() As Boolean
        Get
            Return btxtGameTypeDmRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDmRoundLimit = value
        End Set
    End Property

    Public Property txtGameTypedmPlayerRespawnDelay() As Boolean
        Get
            Return btxtGameTypeDmPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDmPlayerRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypedmNumberOfLives() As Boolean
        Get
            Return btxtGameTypeDmNumberOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDmNumberOfLives = value
        End Set
    End Property

    Public Property txtGameTypedmGlobalBattleChatterProbability() As Boolean
        Get
            Return btxtGameTypeDmGlobalBattleChatterProbability
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeDmGlobalBattleChatterProbability = value
        End Set
    End Property

    ''' <summary>
    ''' Tdm properties use normal case. Although the name Tdm contains Dm, the Tdm and Dm fields and
    ''' properties are separate.
    ''' </summary>
    Public Property txtGameTypeTdmWaveRespawnDelay() As Boolean
        Get
            Return btxtGameTypeTdmWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTdmWaveRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeTdmTimeLimit() As Boolean
        Get
            Return btxtGameTypeTdmTimeLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTdmTimeLimit = value
        End Set
    End Property

    Public Property txtGameTypeTdmScoreLimit() As Boolean
        Get
            Return btxtGameTypeTdmScoreLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTdmScoreLimit = value
        End Set
    End Property

    Public Property txtGameTypeTdmRoundLimit() As Boolean
        Get
            Return btxtGameTypeTdmRoundLimit
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTdmRoundLimit = value
        End Set
    End Property

    Public Property txtGameTypeTdmPlayerRespawnDelay() As Boolean
        Get
            Return btxtGameTypeTdmPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTdmPlayerRespawnDelay = value
        End Set
    End Property

    Public Property txtGameTypeTdmNumberOfLives() As Boolean
        Get
            Return btxtGameTypeTdmNumberOfLives
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTdmNumberOfLives = value
        End Set
    End Property

    Public Property txtGameTypeTdmGlobalBattleChatterProbability() As Boolean
        Get
            Return btxtGameTypeTdmGlobalBattleChatterProbability
        End Get
        Set(ByVal value As Boolean)
            btxtGameTypeTdmGlobalBattleChatterProbability = value
        End Set
    End Property

    ''' <summary>
    ''' One flag covers the whole rotation grid, not each row or cell. Only ReSet_Maps clears it,
    ''' directly or through ReSet_All.
    ''' </summary>
    Public Property dgvMapsRotation() As Boolean
        Get
            ' Reads the single grid flag. Nothing in this class records which row or cell was
            ' edited.
            Return bdgvMapsRotation
        End Get
        Set(ByVal value As Boolean)
            ' Setting this flag True colours no cell. ReSet_Maps is the only code here that
            ' changes cell styles.
            bdgvMapsRotation = value
        End Set
    End Property

    ''' <summary>
    ''' The properties from here on cover server-general settings, and ReSet_ServerGeneral clears
    ''' all of their flags.
    ''' </summary>
    Public Property chkServerGenAllowVote() As Boolean
        Get
            Return bchkServerGenAllowVote
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenAllowVote = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the flag for the voice-quality combo box. ReSet_ServerGeneral clears it but leaves
    ''' that control's colours alone.
    ''' </summary>
    Public Property cmbServerGenVoiceQuality() As Boolean
        Get
            Return bcmbServerGenVoiceQuality
        End Get
        Set(ByVal value As Boolean)
            bcmbServerGenVoiceQuality = value
        End Set
    End Property

    Public Property chkServerGenVoice() As Boolean
        Get
            Return bchkServerGenVoice
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenVoice = value
        End Set
    End Property

    Public Property chkServerGenTeamBalance() As Boolean
        Get
            Return bchkServerGenTeamBalance
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenTeamBalance = value
        End Set
    End Property

    ''' <summary>
    ''' A check box flag. After ReSet_ServerGeneral it reads False, whatever colour the check box
    ''' still shows.
    ''' </summary>
    Public Property chkServerGenPure() As Boolean
        Get
            Return bchkServerGenPure
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenPure = value
        End Set
    End Property

    Public Property chkServerGenAllowKillCam() As Boolean
        Get
            Return bchkServerGenAllowKillCam
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenAllowKillCam = value
        End Set
    End Property

    Public Property chkServerGenFloodProtect() As Boolean
        Get
            Return bchkServerGenFloodProtect
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenFloodProtect = value
        End Set
    End Property

    Public Property chkServerGenDisableClientConsole() As Boolean
        Get
            Return bchkServerGenDisableClientConsole
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenDisableClientConsole = value
        End Set
    End Property

    Public Property chkServerGenAllowAnonymous() As Boolean
        Get
            Return bchkServerGenAllowAnonymous
        End Get
        Set(ByVal value As Boolean)
            bchkServerGenAllowAnonymous = value
        End Set
    End Property

    ''' <summary>
    ''' PrivateClients and MaxClients sit among the check box properties but belong to text boxes,
    ''' and their reset also restores the colours.
    ''' </summary>
    Public Property txtServerGenPrivateClients() As Boolean
        Get
            Return btxtServerGenPrivateClients
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenPrivateClients = value
        End Set
    End Property

    Public Property txtServerGenMaxClients() As Boolean
        Get
            Return btxtServerGenMaxClients
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenMaxClients = value
        End Set
    End Property

    ''' <summary>
    ''' A radio button flag that ReSet_ServerGeneral only clears. Spectate and FriendlyFire are
    ''' stored separately, so one True value does not imply the other.
    ''' </summary>
    Public Property rbServerGenSpectate() As Boolean
        Get
            Return brbServerGenSpectate
        End Get
        Set(ByVal value As Boolean)
            brbServerGenSpectate = value
        End Set
    End Property

    Public Property rbServerGenFriendlyFire() As Boolean
        Get
            Return brbServerGenFriendlyFire
        End Get
        Set(ByVal value As Boolean)
            brbServerGenFriendlyFire = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the reconnect limit, the control here carries the same "Gent" spelling as the
    ''' property (txtServerGentTempBanDuration).
    ''' </summary>
    Public Property txtServerGentTempBanDuration() As Boolean
        Get
            Return btxtServerGentTempBanDuration
        End Get
        Set(ByVal value As Boolean)
            btxtServerGentTempBanDuration = value
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic ignores case, so this property name matches the control
    ''' txtServerGenConnectTimeOut even though the letters differ.
    ''' </summary>
    Public Property txtServergenConnectTimeOut() As Boolean
        Get
            Return btxtServergenConnectTimeOut
        End Get
        Set(ByVal value As Boolean)
            btxtServergenConnectTimeOut = value
        End Set
    End Property

    ''' <summary>
    ''' This property name matches the control txtServerGenTimeOut, because Visual Basic ignores
    ''' case in names.
    ''' </summary>
    Public Property txtServergenTimeOut() As Boolean
        Get
            Return btxtServergenTimeOut
        End Get
        Set(ByVal value As Boolean)
            btxtServergenTimeOut = value
        End Set
    End Property

    Public Property txtServerGenMaxRate() As Boolean
        Get
            Return btxtServerGenMaxRate
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenMaxRate = value
        End Set
    End Property

    ''' <summary>
    ''' Searching by this property name will not find the control, which is
    ''' txtServerGenReConnectLimit without the extra "t".
    ''' </summary>
    Public Property txtServerGentReConnectLimit() As Boolean
        Get
            Return btxtServerGentReConnectLimit
        End Get
        Set(ByVal value As Boolean)
            btxtServerGentReConnectLimit = value
        End Set
    End Property

    ''' <summary>
    ''' No code here compares MaxPing with MinPing. Each flag only records its own edited state.
    ''' </summary>
    Public Property txtServerGenMaxPing() As Boolean
        Get
            Return btxtServerGenMaxPing
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenMaxPing = value
        End Set
    End Property

    Public Property txtServerGenMinPing() As Boolean
        Get
            Return btxtServerGenMinPing
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenMinPing = value
        End Set
    End Property

    Public Property txtServerGenWebSite() As Boolean
        Get
            Return btxtServerGenWebSite
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenWebSite = value
        End Set
    End Property

    ''' <summary>
    ''' The property, the field and the control named in ReSet_ServerGeneral all use the spelling
    ''' txtServergenLocation, so this is one of the cases where all three match exactly.
    ''' </summary>
    Public Property txtServergenLocation() As Boolean
        Get
            Return btxtServergenLocation
        End Get
        Set(ByVal value As Boolean)
            btxtServergenLocation = value
        End Set
    End Property

    Public Property txtServerGenEmail() As Boolean
        Get
            Return btxtServerGenEmail
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenEmail = value
        End Set
    End Property

    Public Property txtServerGenAdmin() As Boolean
        Get
            Return btxtServerGenAdmin
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenAdmin = value
        End Set
    End Property

    ''' <summary>
    ''' The host-name flag is the first one ReSet_ServerGeneral clears.
    ''' </summary>
    Public Property txtServerGenHostName() As Boolean
        Get
            Return btxtServerGenHostName
        End Get
        Set(ByVal value As Boolean)
            btxtServerGenHostName = value
        End Set
    End Property

    ''' <summary>
    ''' Afterwards every flag in this class is False. The three resets touch separate flags and
    ''' controls, so their order does not change the result.
    ''' </summary>
    Public Sub ReSet_All()
        ' ReSet_ServerGeneral runs first. If it throws, neither the map grid nor the game-type
        ' controls are reset.
        ReSet_ServerGeneral()
        ' If the grid has no cRotation column, this call throws. By then the server-general reset
        ' has already taken effect, and ReSet_GameTypes does not run.
        ReSet_Maps()
        ' The 91 game-type flags and their controls are reset last. When all three calls succeed,
        ' every flag in the class, bdgvMapsRotation included, is False.
        ReSet_GameTypes()
    End Sub

    ''' <summary>
    ''' The grid must have a column named "cRotation". Looking up a missing column name throws
    ''' before any row is recoloured.
    ''' </summary>
    Public Sub ReSet_Maps()
        ' The flag is cleared before the loop, so an empty grid still ends up with the flag False.
        bdgvMapsRotation = False
        ' Only the cRotation cell of each row is restyled. Colours in the other columns are left
        ' as they are.
        For Each dgvRow As DataGridViewRow In frmRconMax.dgvMapsRotation.Rows
            ' With sits inside the loop, so the grid is fetched from frmRconMax on each pass. The
            ' cell is then addressed by column name and dgvRow.Index rather than through the row
            ' object.
            With frmRconMax.dgvMapsRotation
                ' A colour set on a cell's own Style overrides the row and column default styles.
                ' Setting it back here is what removes the per-cell edited colour.
                .Item("cRotation", dgvRow.Index).Style.BackColor = MyColourDataCleanBG
                ' Example: a grid of four rows gets eight colour writes, two per row, all in the
                ' cRotation column. With zero rows the loop body never runs and only the flag
                ' changes.
                .Item("cRotation", dgvRow.Index).Style.ForeColor = MyColourDataCleanText
            End With
        Next
    End Sub

    ''' <summary>
    ''' Only the server-general flags are cleared here. The fourteen text boxes are recoloured and
    ''' the other controls are not. Map rotation and game types are left alone.
    ''' </summary>
    Public Sub ReSet_ServerGeneral()

        ' Each text box block clears the flag and then restores both colours on the control of the
        ' same name.
        btxtServerGenHostName = False
        ' A new server-general text box setting needs one flag, one property and one block of this
        ' shape. Without the block, this reset leaves its flag True.
        With frmRconMax.txtServerGenHostName
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        btxtServerGenAdmin = False
        With frmRconMax.txtServerGenAdmin
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        btxtServerGenEmail = False
        With frmRconMax.txtServerGenEmail
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        btxtServergenLocation = False
        With frmRconMax.txtServergenLocation
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' Only colours are reset here. The text in WebSite, Email and the other boxes stays as
        ' entered, so a reset marks the values clean without reverting them.
        btxtServerGenWebSite = False
        With frmRconMax.txtServerGenWebSite
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' MinPing and MaxPing are reset in separate blocks, and neither block reads the other
        ' flag's value.
        btxtServerGenMinPing = False
        With frmRconMax.txtServerGenMinPing
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        btxtServerGenMaxPing = False
        With frmRconMax.txtServerGenMaxPing
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' The control is txtServerGenReConnectLimit, but the flag and its property are spelled
        ' txtServerGentReConnectLimit. A search or rename by one spelling will miss the other.
        btxtServerGentReConnectLimit = False
        With frmRconMax.txtServerGenReConnectLimit
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' MaxRate follows the same pattern, with the flag cleared first and then both colours set
        ' on the same-named control.
        btxtServerGenMaxRate = False
        With frmRconMax.txtServerGenMaxRate
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' The flag is spelled Servergen and the control ServerGen. Visual Basic treats them as one
        ' spelling, since it ignores case.
        btxtServergenTimeOut = False
        With frmRconMax.txtServerGenTimeOut
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' ConnectTimeOut is cleared separately from TimeOut above, so each of the two settings
        ' keeps its own flag.
        btxtServergenConnectTimeOut = False
        With frmRconMax.txtServerGenConnectTimeOut
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' The flag and the control both use the "Gent" spelling here.
        btxtServerGentTempBanDuration = False
        With frmRconMax.txtServerGentTempBanDuration
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' MaxClients and PrivateClients are the last two text boxes recoloured. After them, all
        ' fourteen server-general text boxes have the clean colour pair.
        btxtServerGenMaxClients = False
        With frmRconMax.txtServerGenMaxClients
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        btxtServerGenPrivateClients = False
        With frmRconMax.txtServerGenPrivateClients
            .BackColor = MyColourDataCleanBG
            .ForeColor = MyColourDataCleanText
        End With

        ' These radio button, check box and combo box flags are only cleared. This method never
        ' recolours those controls, so any colour set on them elsewhere stays until changed there.
        brbServerGenFriendlyFire = False
        brbServerGenSpectate = False
        bchkServerGenAllowAnonymous = False
        bchkServerGenDisableClientConsole = False
        bchkServerGenFloodProtect = False
        bchkServerGenAllowKillCam = False
        bchkServerGenPure = False
        bchkServerGenTeamBalance = False
        bchkServerGenVoice = False
        bcmbServerGenVoiceQuality = False
        ' After AllowVote, all 25 server-general flags are False, while bdgvMapsRotation and every
        ' game-type flag keep their values.
        bchkServerGenAllowVote = False
    End Sub
End Class
