Imports System.Net.Sockets
Imports System.IO.Ports

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The method works in two passes over the same 91 DC flags. The counting pass only adds up the
    ''' flags that are True, so the progress bar's Maximum is known before any command goes out. The
    ''' sending pass then issues one console command for each True flag and steps the bar once per
    ''' command. Each value is read from its control's Text at the moment of sending, not when the
    ''' flag was set. This method never assigns a flag itself; it only reads the flags and, at the
    ''' end, calls DC.ReSet_GameTypes.
    ''' </summary>
    Private Sub cmdGameTypeSendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTypeSendAll.Click
        ' This counts every flagged setting across all eight game types, up to 91. The counting
        ' order differs from the sending order below; only the two totals have to agree.
        Dim LoopC As Integer = 0
        ' The wait cursor is restored only at the end of this method. There is no Try/Finally, so
        ' if a send throws, the cursor and the red bar stay as set here.
        Me.Cursor = Cursors.WaitCursor
        ' Twar is counted first, with 27 flags listed here roughly in control-name order. Each DC
        ' member has the same name as the control whose Text is sent for it, and that shared name
        ' is the only link between a flag and its value. Adding a Twar setting therefore needs one
        ' check in this pass and one matching send below, or the two totals drift apart.
        If DC.txtGameTypeTwarBattleChatter = True Then
            ' LoopC only ever grows, by one for each True flag, so it is never negative. That
            ' makes the LoopC <> 0 test further down the same as asking whether at least one flag
            ' was set.
            LoopC += 1
        End If
        If DC.txtGameTypeTwarCaptureAccelBonus = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarCaptureAccelLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarCaptureTime = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarFinalFlightFlagRespawnPenalty = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarFinalFlightTimeLimit = True Then
            LoopC += 1
        End If
        ' Each Twar control whose name continues with M after Twar, from Martillery through
        ' Mradar, is sent under a twar_momentum command name. For example, txtGameTypeTwarMdogs
        ' goes out as twar_momentumDogs and txtGameTypeTwarMkamikaze as twar_momentumKamikaze.
        ' Those controls are counted here in the same way as every other flag.
        If DC.txtGameTypeTwarMartillery = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMblitzriegTime = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMdogs = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMflagCap = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMkamikaze = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMkillPlayer = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMmax = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMmaxMultiplier = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMmultiplierBonus = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMmultiplierBonusLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarMradar = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarNeutralFlagLockTime = True Then
            LoopC += 1
        End If
        ' This flag is counted under the control name NoOfLives but sent as scr_twar_numlives, the
        ' same suffix the other game types use for their NumberOfLives boxes.
        If DC.txtGameTypeTwarNoOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarRoundSwitch = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarSecondaryInfluencerBonus = True Then
            LoopC += 1
        End If
        ' Combo box settings go through the same flag and count as the text boxes, and their send
        ' uses the combo's current Text.
        If DC.cmbGameTypeTwarShowEnemyCount = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarSpawnPointFacingAngle = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTwarTimeLimit = True Then
            LoopC += 1
        End If
        ' This combo flag is counted last among the Twar flags but sent in the middle of the
        ' momentum commands, between Mdogs and MflagCap. Its position in either pass does not
        ' matter, as long as it is counted once and sent once.
        If DC.cmbGameTypeTwarMenabled = True Then
            LoopC += 1
        End If


        ' Sd has 12 flags. The first seven are the settings that Sd, Koth, Tdm, dm, dom, Ctf and
        ' Sab all share: score limit, battle chatter probability, lives, player respawn delay,
        ' round limit, time limit and wave respawn delay. They are followed by round switch, the
        ' multi-bomb combo and three bomb timings.
        If DC.txtGameTypeSdScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdGlobalBattleChatterProbability = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdNumberOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdPlayerRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdTimeLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdWaveRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdRoundSwitch = True Then
            LoopC += 1
        End If
        If DC.cmbGameTypeSdMultiBomb = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdPlantTime = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdBombTimer = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSdDefuseTime = True Then
            LoopC += 1
        End If

        ' Koth, Tdm, dm and dom each count only the seven shared settings, so each of those blocks
        ' adds at most 7 to LoopC. Twar has neither player respawn delay nor wave respawn delay
        ' among its flags.
        If DC.txtGameTypeKothScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeKothGlobalBattleChatterProbability = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeKothNumberOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeKothPlayerRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeKothRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeKothTimeLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeKothWaveRespawnDelay = True Then
            LoopC += 1
        End If

        ' These are the same seven Tdm settings that cmdGameTpyeGetTdm_Click queries by name,
        ' though that method asks for them in a different order.
        If DC.txtGameTypeTdmScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTdmGlobalBattleChatterProbability = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTdmNumberOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTdmPlayerRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTdmRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTdmTimeLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeTdmWaveRespawnDelay = True Then
            LoopC += 1
        End If


        ' The dm flags are written here with a lowercase dm, while the send pass reads controls
        ' spelled Dm. Because Visual Basic ignores case in names, each flag still pairs with
        ' exactly one control.
        If DC.txtGameTypedmScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedmGlobalBattleChatterProbability = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedmNumberOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedmPlayerRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedmRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedmTimeLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedmWaveRespawnDelay = True Then
            LoopC += 1
        End If


        ' dom is counted after dm, but the send pass handles dom before dm. Both passes test the
        ' same seven dom flags, so the total is unaffected by the order.
        If DC.txtGameTypedomScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedomGlobalBattleChatterProbability = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedomNumberOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedomPlayerRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedomRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedomTimeLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypedomWaveRespawnDelay = True Then
            LoopC += 1
        End If
        ' Ctf has 12 flags: the seven shared settings, then round switch, the enemy-carrier combo
        ' and three flag timings. It follows dom directly, and Sab follows it, but the blocks do
        ' not depend on each other.
        If DC.txtGameTypeCtfScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfGlobalBattleChatterProbability = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfNumberOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfPlayerRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfTimeLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfWaveRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfRoundSwitch = True Then
            LoopC += 1
        End If
        If DC.cmbGameTypeCtfEnemyCarrier = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfFlagRespawnTime = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfIdleFlagReturnTime = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeCtfTouchReturn = True Then
            LoopC += 1
        End If
        ' Sab has the same shape as Sd, with 12 flags. The hot-potato combo sits where Sd has its
        ' multi-bomb combo, and Sab has its own plant, bomb and defuse times. After this block
        ' LoopC holds a value from 0 to 91.
        If DC.txtGameTypeSabScoreLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabGlobalBattleChatterProbability = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabNumberOfLives = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabPlayerRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabRoundLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabTimeLimit = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabWaveRespawnDelay = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabRoundSwitch = True Then
            LoopC += 1
        End If
        If DC.cmbGameTypeSabHotPotato = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabPlantTime = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabBombTimer = True Then
            LoopC += 1
        End If
        If DC.txtGameTypeSabDefuseTime = True Then
            LoopC += 1
        End If
        ' With nothing flagged, no command is sent and DC.ReSet_GameTypes is not called. The bar
        ' is still shown full and green below, using whatever Maximum an earlier run left.
        If LoopC <> 0 Then
            ' Red marks the bar as busy. It stays red through every send below and turns LawnGreen
            ' only in the closing block.
            sslProgress.ForeColor = Color.Red
            ' Value is zeroed before Maximum changes, so the new Maximum is never below the
            ' current Value.
            sslProgress.Value = 0
            ' This Maximum of 0 is replaced at once by LoopC, which is at least 1 on this path.
            ' The bar therefore never keeps a zero range while the sends are running.
            sslProgress.Maximum = 0
            ' LoopC must equal the number of gated sends below, because each send adds one to
            ' Value. A flag counted here but not sent leaves the bar short of Maximum, and a send
            ' that is not counted pushes Value past Maximum. For example, if only the Sd round
            ' limit and Tdm time limit flags are set, LoopC is 2, and two sends follow.
            sslProgress.Maximum = LoopC
            ' Sends go out in game-type order: Sd, dom, dm, Tdm, Koth, Twar, Ctf, then Sab, with one command
            ' per flagged control. The text is placed between double quotes exactly as typed. With
            ' 75 in the box the server gets scr_sd_scorelimit "75", and an empty box sends an
            ' empty pair of quotes.
            If DC.txtGameTypeSdScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_scorelimit """ & txtGameTypeSdScoreLimit.Text & """")
                ' Every send block has the same three parts: the flag test, one
                ' Socket_Send_Message call with the command name and the quoted Text, and one step
                ' of the bar. The string Socket_Send_Message returns is discarded here, so the bar
                ' steps regardless of what the call gives back.
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdGlobalBattleChatterProbability = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_globalbattlechatterprobability """ & txtGameTypeSdGlobalBattleChatterProbability.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdNumberOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_numlives """ & txtGameTypeSdNumberOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdPlayerRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_playerrespawndelay """ & txtGameTypeSdPlayerRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_roundlimit """ & txtGameTypeSdRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_timelimit """ & txtGameTypeSdTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdWaveRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_waverespawndelay """ & txtGameTypeSdWaveRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdRoundSwitch = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_roundswitch """ & txtGameTypeSdRoundSwitch.Text & """")
                sslProgress.Value += 1
            End If
            ' The combo is sent by its Text, not by its selected index, so whatever it displays is
            ' what goes out. With no text in the combo, the command carries an empty pair of
            ' quotes, in the same way as an empty text box.
            If DC.cmbGameTypeSdMultiBomb = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_multibomb """ & cmbGameTypeSdMultiBomb.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdPlantTime = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_planttime """ & txtGameTypeSdPlantTime.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdBombTimer = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_bombtimer """ & txtGameTypeSdBombTimer.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSdDefuseTime = True Then
                '' Send Value
                Socket_Send_Message("scr_sd_defusetime """ & txtGameTypeSdDefuseTime.Text & """")
                sslProgress.Value += 1
            End If

            ' The DC flags here are spelled with a lowercase dom and the controls with Dom. Visual
            ' Basic names are case-insensitive, so the spelling does not change which member is
            ' read.
            If DC.txtGameTypedomScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_dom_scorelimit """ & txtGameTypeDomScoreLimit.Text & """")
                ' The dom block has seven sends and the same shape as the dm block that follows
                ' it; only the scr_dom_ prefix differs.
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedomGlobalBattleChatterProbability = True Then
                '' Send Value
                Socket_Send_Message("scr_dom_globalbattlechatterprobability """ & txtGameTypeDomGlobalBattleChatterProbability.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedomNumberOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_dom_numlives """ & txtGameTypeDomNumberOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedomPlayerRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_dom_playerrespawndelay """ & txtGameTypeDomPlayerRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedomRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_dom_roundlimit """ & txtGameTypeDomRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedomTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_dom_timelimit """ & txtGameTypeDomTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedomWaveRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_dom_waverespawndelay """ & txtGameTypeDomWaveRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If

            ' dm is sent after dom here, the reverse of the counting pass, where dm comes first.
            ' The progress total still matches because both passes test the same seven dm flags.
            If DC.txtGameTypedmScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_dm_scorelimit """ & txtGameTypeDmScoreLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedmGlobalBattleChatterProbability = True Then
                '' Send Value
                Socket_Send_Message("scr_dm_globalbattlechatterprobability """ & txtGameTypeDmGlobalBattleChatterProbability.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedmNumberOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_dm_numlives """ & txtGameTypeDmNumberOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedmPlayerRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_dm_playerrespawndelay """ & txtGameTypeDmPlayerRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedmRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_dm_roundlimit """ & txtGameTypeDmRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedmTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_dm_timelimit """ & txtGameTypeDmTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypedmWaveRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_dm_waverespawndelay """ & txtGameTypeDmWaveRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If

            ' These seven command names, from scr_tdm_scorelimit through scr_tdm_waverespawndelay,
            ' are the same ones cmdGameTpyeGetTdm_Click sends without a value.
            If DC.txtGameTypeTdmScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_tdm_scorelimit """ & txtGameTypeTdmScoreLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTdmGlobalBattleChatterProbability = True Then
                '' Send Value
                Socket_Send_Message("scr_tdm_globalbattlechatterprobability """ & txtGameTypeTdmGlobalBattleChatterProbability.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTdmNumberOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_tdm_numlives """ & txtGameTypeTdmNumberOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTdmPlayerRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_tdm_playerrespawndelay """ & txtGameTypeTdmPlayerRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTdmRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_tdm_roundlimit """ & txtGameTypeTdmRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTdmTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_tdm_timelimit """ & txtGameTypeTdmTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTdmWaveRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_tdm_waverespawndelay """ & txtGameTypeTdmWaveRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If

            ' Koth is the last of the four blocks that carry only the seven shared settings. If
            ' all flags are True, the bar stands at 33 before this block and at 40 after it.
            If DC.txtGameTypeKothScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_koth_scorelimit """ & txtGameTypeKothScoreLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeKothGlobalBattleChatterProbability = True Then
                '' Send Value
                Socket_Send_Message("scr_koth_globalbattlechatterprobability """ & txtGameTypeKothGlobalBattleChatterProbability.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeKothNumberOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_koth_numlives """ & txtGameTypeKothNumberOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeKothPlayerRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_koth_playerrespawndelay """ & txtGameTypeKothPlayerRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeKothRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_koth_roundlimit """ & txtGameTypeKothRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeKothTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_koth_timelimit """ & txtGameTypeKothTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeKothWaveRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_koth_waverespawndelay """ & txtGameTypeKothWaveRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If

            ' Twar's six scr_twar_ settings come first. The control names do not always match the
            ' command suffix: NoOfLives goes out as numlives, and BattleChatter as
            ' globalbattlechatterprobability. Renaming a control therefore does not change what
            ' the server receives, and changing a command name means editing the string literal
            ' here.
            If DC.txtGameTypeTwarNoOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_twar_numlives """ & txtGameTypeTwarNoOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarBattleChatter = True Then
                '' Send Value
                Socket_Send_Message("scr_twar_globalbattlechatterprobability """ & txtGameTypeTwarBattleChatter.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_twar_roundlimit """ & txtGameTypeTwarRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_twar_scorelimit """ & txtGameTypeTwarScoreLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_twar_timelimit """ & txtGameTypeTwarTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarRoundSwitch = True Then
                '' Send Value
                Socket_Send_Message("scr_twar_roundswitch """ & txtGameTypeTwarRoundSwitch.Text & """")
                sslProgress.Value += 1
            End If
            ' From here the Twar commands drop the scr_ prefix and use mixed case, such as
            ' twar_captureTime. These strings are what the server receives, so they follow the
            ' server's names rather than the control names, as with finalFight against
            ' FinalFlight.
            If DC.txtGameTypeTwarCaptureTime = True Then
                '' Send Value
                Socket_Send_Message("twar_captureTime """ & txtGameTypeTwarCaptureTime.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarCaptureAccelBonus = True Then
                '' Send Value
                Socket_Send_Message("twar_captureAccelBonus """ & txtGameTypeTwarCaptureAccelBonus.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarCaptureAccelLimit = True Then
                '' Send Value
                Socket_Send_Message("twar_captureAccelLimit """ & txtGameTypeTwarCaptureAccelLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarFinalFlightFlagRespawnPenalty = True Then
                '' Send Value
                Socket_Send_Message("twar_finalFightFlagRespawnPenalty """ & txtGameTypeTwarFinalFlightFlagRespawnPenalty.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarFinalFlightTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("twar_finalFightTimeLimit """ & txtGameTypeTwarFinalFlightTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMartillery = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumArtillery """ & txtGameTypeTwarMartillery.Text & """")
                sslProgress.Value += 1
            End If
            ' Here the control name is MblitzriegTime while the command is
            ' twar_momentumBlitzkriegTime. The string literal, not the control name, decides what
            ' the server receives.
            If DC.txtGameTypeTwarMblitzriegTime = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumBlitzkriegTime """ & txtGameTypeTwarMblitzriegTime.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMdogs = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumDogs """ & txtGameTypeTwarMdogs.Text & """")
                sslProgress.Value += 1
            End If
            ' The momentum-enabled setting is a combo box, so its current Text is what is sent.
            ' For example, if the combo shows 1, the server gets twar_momentumEnabled "1".
            If DC.cmbGameTypeTwarMenabled = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumEnabled """ & cmbGameTypeTwarMenabled.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMflagCap = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumFlagCap """ & txtGameTypeTwarMflagCap.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMkamikaze = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumKamikaze """ & txtGameTypeTwarMkamikaze.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMkillPlayer = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumKillPlayer """ & txtGameTypeTwarMkillPlayer.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMmax = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumMax """ & txtGameTypeTwarMmax.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMmaxMultiplier = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumMaxMultiplier """ & txtGameTypeTwarMmaxMultiplier.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMmultiplierBonus = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumMultiplierBonus """ & txtGameTypeTwarMmultiplierBonus.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMmultiplierBonusLimit = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumMultiplierBonusLimit """ & txtGameTypeTwarMmultiplierBonusLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarMradar = True Then
                '' Send Value
                Socket_Send_Message("twar_momentumRadar """ & txtGameTypeTwarMradar.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarNeutralFlagLockTime = True Then
                '' Send Value
                Socket_Send_Message("twar_neutralFlagLockTime """ & txtGameTypeTwarNeutralFlagLockTime.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarSecondaryInfluencerBonus = True Then
                '' Send Value
                Socket_Send_Message("twar_secondaryInfluencerBonus """ & txtGameTypeTwarSecondaryInfluencerBonus.Text & """")
                sslProgress.Value += 1
            End If
            ' This is a combo box as well. Its displayed Text is sent between quotes exactly as
            ' shown, with nothing trimmed or checked first.
            If DC.cmbGameTypeTwarShowEnemyCount = True Then
                '' Send Value
                Socket_Send_Message("twar_showEnemyCount """ & cmbGameTypeTwarShowEnemyCount.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeTwarSpawnPointFacingAngle = True Then
                '' Send Value
                Socket_Send_Message("twar_spawnPointFacingAngle """ & txtGameTypeTwarSpawnPointFacingAngle.Text & """")
                sslProgress.Value += 1
            End If
            ' Ctf follows Twar. If every flag is True, the bar stands at 67 when this block
            ' starts. The seven shared settings come first, followed by round switch, the
            ' enemy-carrier combo and the three flag timings.
            If DC.txtGameTypeCtfScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_scorelimit """ & txtGameTypeCtfScoreLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfGlobalBattleChatterProbability = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_globalbattlechatterprobability """ & txtGameTypeCtfGlobalBattleChatterProbability.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfNumberOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_numlives """ & txtGameTypeCtfNumberOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfPlayerRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_playerrespawndelay """ & txtGameTypeCtfPlayerRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_roundlimit """ & txtGameTypeCtfRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_timelimit """ & txtGameTypeCtfTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfWaveRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_waverespawndelay """ & txtGameTypeCtfWaveRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfRoundSwitch = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_roundswitch """ & txtGameTypeCtfRoundSwitch.Text & """")
                sslProgress.Value += 1
            End If
            ' The control is named EnemyCarrier, but the command it sends is
            ' scr_ctf_enemycarriervisible. As with the Twar commands, the string literal decides
            ' the name the server receives.
            If DC.cmbGameTypeCtfEnemyCarrier = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_enemycarriervisible """ & cmbGameTypeCtfEnemyCarrier.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfFlagRespawnTime = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_flagrespawntime """ & txtGameTypeCtfFlagRespawnTime.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfIdleFlagReturnTime = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_idleflagreturntime """ & txtGameTypeCtfIdleFlagReturnTime.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeCtfTouchReturn = True Then
                '' Send Value
                Socket_Send_Message("scr_ctf_touchreturn """ & txtGameTypeCtfTouchReturn.Text & """")
                sslProgress.Value += 1
            End If
            ' Sab is the last block. If every flag is True, these are sends 80 to 91: Sd makes 12,
            ' dom brings the total to 19, dm to 26, Tdm to 33, Koth to 40, Twar to 67 and Ctf to
            ' 79.
            If DC.txtGameTypeSabScoreLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_scorelimit """ & txtGameTypeSabScoreLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabGlobalBattleChatterProbability = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_globalbattlechatterprobability """ & txtGameTypeSabGlobalBattleChatterProbability.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabNumberOfLives = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_numlives """ & txtGameTypeSabNumberOfLives.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabPlayerRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_playerrespawndelay """ & txtGameTypeSabPlayerRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabRoundLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_roundlimit """ & txtGameTypeSabRoundLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabTimeLimit = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_timelimit """ & txtGameTypeSabTimeLimit.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabWaveRespawnDelay = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_waverespawndelay """ & txtGameTypeSabWaveRespawnDelay.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabRoundSwitch = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_roundswitch """ & txtGameTypeSabRoundSwitch.Text & """")
                sslProgress.Value += 1
            End If
            ' The hot-potato setting is sent from the combo's Text, as with the Sd multi-bomb
            ' combo.
            If DC.cmbGameTypeSabHotPotato = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_hotpotato """ & cmbGameTypeSabHotPotato.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabPlantTime = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_planttime """ & txtGameTypeSabPlantTime.Text & """")
                sslProgress.Value += 1
            End If
            If DC.txtGameTypeSabBombTimer = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_bombtimer """ & txtGameTypeSabBombTimer.Text & """")
                sslProgress.Value += 1
            End If
            ' This is the last possible step of the bar. If the two passes agree, Value now equals
            ' Maximum, and DC.ReSet_GameTypes follows straight after.
            If DC.txtGameTypeSabDefuseTime = True Then
                '' Send Value
                Socket_Send_Message("scr_sab_defusetime """ & txtGameTypeSabDefuseTime.Text & """")
                sslProgress.Value += 1
            End If
            '' RE SET
            DC.ReSet_GameTypes()
        End If
        ' This closing block runs whether anything was sent or not. DC.ReSet_GameTypes just above
        ' runs only after the last flagged send.
        sslProgress.Value = 0
        ' The colour changes to LawnGreen while Value is 0, before the bar is set back to full.
        sslProgress.ForeColor = Color.LawnGreen
        ' Value is left equal to Maximum in green, so the bar reads as finished even when LoopC
        ' was zero.
        sslProgress.Value = sslProgress.Maximum
        ' Restoring the cursor is the final step of the handler. The same ending appears in the
        ' Tdm query button below.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This queries seven team deathmatch settings by sending each command name with no value. Only
    ''' the first reply is checked; the replies to the other six are not read.
    ''' </summary>
    Private Sub cmdGameTpyeGetTdm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetTdm.Click
        ' Data only ever holds the reply to the first query. Its empty starting value is always
        ' replaced by the Socket_Send_Message result before the comparison.
        Dim Data As String = ""
        ' The setup matches the send-all button: a wait cursor, a red bar, and Value reset before
        ' Maximum changes.
        Me.Cursor = Cursors.WaitCursor
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        ' There are seven queries and seven increments: one after the score limit reply, then one
        ' after each of the other six queries. Value therefore reaches exactly 7.
        sslProgress.Maximum = 7

        ' Only the command name is sent, with no quoted value, whereas the send-all button always
        ' appends one. The score limit query must stay first, because its reply alone decides
        ' whether the other six are sent.
        Data = Socket_Send_Message("scr_tdm_scorelimit")
        ' Any reply other than exactly OK stops here. No further queries are sent,
        ' DC.ReSet_GameTypes is not called, and Value stays at 0 until the closing block.
        If Data <> "OK" Then

        Else
            ' This step counts the score limit query that just returned OK. Each later step
            ' follows its own query and does not depend on what that query returns, because those
            ' results are never assigned.
            sslProgress.Value += 1
            ' The order here is wave respawn, time limit, lives, chatter, round limit and player
            ' respawn. That differs from the Tdm block of the send-all button, and this method
            ' does not rely on either order.
            Socket_Send_Message("scr_tdm_waverespawndelay")
            sslProgress.Value += 1
            Socket_Send_Message("scr_tdm_timelimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_tdm_numlives")
            sslProgress.Value += 1
            Socket_Send_Message("scr_tdm_globalbattlechatterprobability")
            sslProgress.Value += 1
            Socket_Send_Message("scr_tdm_roundlimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_tdm_playerrespawndelay")
            sslProgress.Value += 1
            ' This is reached only when the first reply was OK and all seven queries have been
            ' sent.
            DC.ReSet_GameTypes()
        End If
        ' This ending matches the send-all button: the bar ends green and full whatever the first
        ' reply was.
        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        ' Maximum is 7 on both paths, so the bar always ends at 7 of 7. For example, if the first
        ' reply is ERROR, Value stays 0, is set to 0, then to 7, and the bar turns green even
        ' though only one query was sent.
        sslProgress.Value = sslProgress.Maximum
        ' As in the send-all button, the cursor is reset outside any Finally block. An exception
        ' from any of the queries leaves the wait cursor and the red bar in place.
        Me.Cursor = Cursors.Default
    End Sub

End Class
