Partial Class frmRconMax
	Inherits System.Windows.Forms.Form
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it with the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart5()
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdPlantTime)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdWaveRespawnDelay)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdNumberOfLives)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdWaveRespawnDelay)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdScoreLimit)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdPlayerRespawnDelay)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdPlayerRespawnDelay)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdTimeLimit)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdGlobalBattleChatterProbability)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdGlobalBattleChatterProbability)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdRoundLimit)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdScoreLimit)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdRoundLimit)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdNumberOfLives)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdTimeLimit)
        Me.gbGameTypeSd.Controls.Add(Me.cmdGameTpyeGetSd)
        Me.gbGameTypeSd.Location = New System.Drawing.Point(6, 6)
        Me.gbGameTypeSd.Name = "gbGameTypeSd"
        Me.gbGameTypeSd.Size = New System.Drawing.Size(171, 378)
        Me.gbGameTypeSd.TabIndex = 4
        Me.gbGameTypeSd.TabStop = False
        Me.gbGameTypeSd.Text = "SD"
        '
        'lblGameTypeSdDefuseTime
        '
        Me.lblGameTypeSdDefuseTime.AutoSize = True
        Me.lblGameTypeSdDefuseTime.Location = New System.Drawing.Point(49, 309)
        Me.lblGameTypeSdDefuseTime.Name = "lblGameTypeSdDefuseTime"
        Me.lblGameTypeSdDefuseTime.Size = New System.Drawing.Size(70, 13)
        Me.lblGameTypeSdDefuseTime.TabIndex = 97
        Me.lblGameTypeSdDefuseTime.Text = "Defuse Time:"
        '
        'lblGameTypeSdBombTimer
        '
        Me.lblGameTypeSdBombTimer.AutoSize = True
        Me.lblGameTypeSdBombTimer.Location = New System.Drawing.Point(49, 283)
        Me.lblGameTypeSdBombTimer.Name = "lblGameTypeSdBombTimer"
        Me.lblGameTypeSdBombTimer.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeSdBombTimer.TabIndex = 96
        Me.lblGameTypeSdBombTimer.Text = "Bomb Timer:"
        '
        'lblGameTypeSdPlantTime
        '
        Me.lblGameTypeSdPlantTime.AutoSize = True
        Me.lblGameTypeSdPlantTime.Location = New System.Drawing.Point(49, 257)
        Me.lblGameTypeSdPlantTime.Name = "lblGameTypeSdPlantTime"
        Me.lblGameTypeSdPlantTime.Size = New System.Drawing.Size(60, 13)
        Me.lblGameTypeSdPlantTime.TabIndex = 95
        Me.lblGameTypeSdPlantTime.Text = "Plant Time:"
        '
        'lblGameTypeSdMultiBomb
        '
        Me.lblGameTypeSdMultiBomb.AutoSize = True
        Me.lblGameTypeSdMultiBomb.Location = New System.Drawing.Point(57, 230)
        Me.lblGameTypeSdMultiBomb.Name = "lblGameTypeSdMultiBomb"
        Me.lblGameTypeSdMultiBomb.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeSdMultiBomb.TabIndex = 94
        Me.lblGameTypeSdMultiBomb.Text = "Multi Bomb:"
        '
        'lblGameTypeSdRoundSwitch
        '
        Me.lblGameTypeSdRoundSwitch.AutoSize = True
        Me.lblGameTypeSdRoundSwitch.Location = New System.Drawing.Point(49, 204)
        Me.lblGameTypeSdRoundSwitch.Name = "lblGameTypeSdRoundSwitch"
        Me.lblGameTypeSdRoundSwitch.Size = New System.Drawing.Size(77, 13)
        Me.lblGameTypeSdRoundSwitch.TabIndex = 93
        Me.lblGameTypeSdRoundSwitch.Text = "Round Switch:"
        '
        'cmbGameTypeSdMultiBomb
        '
        Me.cmbGameTypeSdMultiBomb.AccessibleDescription = ""
        Me.cmbGameTypeSdMultiBomb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGameTypeSdMultiBomb.FormattingEnabled = True
        Me.cmbGameTypeSdMultiBomb.Items.AddRange(New Object() {"0", "1"})
        Me.cmbGameTypeSdMultiBomb.Location = New System.Drawing.Point(6, 227)
        Me.cmbGameTypeSdMultiBomb.MaxDropDownItems = 15
        Me.cmbGameTypeSdMultiBomb.Name = "cmbGameTypeSdMultiBomb"
        Me.cmbGameTypeSdMultiBomb.Size = New System.Drawing.Size(45, 21)
        Me.cmbGameTypeSdMultiBomb.TabIndex = 92
        '
        'txtGameTypeSdDefuseTime
        '
        Me.txtGameTypeSdDefuseTime.Location = New System.Drawing.Point(6, 306)
        Me.txtGameTypeSdDefuseTime.Name = "txtGameTypeSdDefuseTime"
        Me.txtGameTypeSdDefuseTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdDefuseTime.TabIndex = 91
        Me.txtGameTypeSdDefuseTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSdBombTimer
        '
        Me.txtGameTypeSdBombTimer.AcceptsReturn = True
        Me.txtGameTypeSdBombTimer.Location = New System.Drawing.Point(6, 280)
        Me.txtGameTypeSdBombTimer.Name = "txtGameTypeSdBombTimer"
        Me.txtGameTypeSdBombTimer.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdBombTimer.TabIndex = 90
        Me.txtGameTypeSdBombTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSdRoundSwitch
        '
        Me.txtGameTypeSdRoundSwitch.Location = New System.Drawing.Point(6, 201)
        Me.txtGameTypeSdRoundSwitch.Name = "txtGameTypeSdRoundSwitch"
        Me.txtGameTypeSdRoundSwitch.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdRoundSwitch.TabIndex = 88
        Me.txtGameTypeSdRoundSwitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSdPlantTime
        '
        Me.txtGameTypeSdPlantTime.Location = New System.Drawing.Point(6, 254)
        Me.txtGameTypeSdPlantTime.Name = "txtGameTypeSdPlantTime"
        Me.txtGameTypeSdPlantTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdPlantTime.TabIndex = 89
        Me.txtGameTypeSdPlantTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSdWaveRespawnDelay
        '
        Me.lblGameTypeSdWaveRespawnDelay.AutoSize = True
        Me.lblGameTypeSdWaveRespawnDelay.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeSdWaveRespawnDelay.Name = "lblGameTypeSdWaveRespawnDelay"
        Me.lblGameTypeSdWaveRespawnDelay.Size = New System.Drawing.Size(117, 13)
        Me.lblGameTypeSdWaveRespawnDelay.TabIndex = 87
        Me.lblGameTypeSdWaveRespawnDelay.Text = "Wave Respawn Delay:"
        '
        'txtGameTypeSdNumberOfLives
        '
        Me.txtGameTypeSdNumberOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeSdNumberOfLives.Name = "txtGameTypeSdNumberOfLives"
        Me.txtGameTypeSdNumberOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdNumberOfLives.TabIndex = 74
        Me.txtGameTypeSdNumberOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSdWaveRespawnDelay
        '
        Me.txtGameTypeSdWaveRespawnDelay.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeSdWaveRespawnDelay.Name = "txtGameTypeSdWaveRespawnDelay"
        Me.txtGameTypeSdWaveRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdWaveRespawnDelay.TabIndex = 86
        Me.txtGameTypeSdWaveRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSdScoreLimit
        '
        Me.lblGameTypeSdScoreLimit.AutoSize = True
        Me.lblGameTypeSdScoreLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeSdScoreLimit.Name = "lblGameTypeSdScoreLimit"
        Me.lblGameTypeSdScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeSdScoreLimit.TabIndex = 84
        Me.lblGameTypeSdScoreLimit.Text = "Score Limit:"
        '
        'lblGameTypeSdPlayerRespawnDelay
        '
        Me.lblGameTypeSdPlayerRespawnDelay.AutoSize = True
        Me.lblGameTypeSdPlayerRespawnDelay.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeSdPlayerRespawnDelay.Name = "lblGameTypeSdPlayerRespawnDelay"
        Me.lblGameTypeSdPlayerRespawnDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblGameTypeSdPlayerRespawnDelay.TabIndex = 82
        Me.lblGameTypeSdPlayerRespawnDelay.Text = "Respawn Delay:"
        '
        'txtGameTypeSdPlayerRespawnDelay
        '
        Me.txtGameTypeSdPlayerRespawnDelay.AcceptsReturn = True
        Me.txtGameTypeSdPlayerRespawnDelay.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeSdPlayerRespawnDelay.Name = "txtGameTypeSdPlayerRespawnDelay"
        Me.txtGameTypeSdPlayerRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdPlayerRespawnDelay.TabIndex = 76
        Me.txtGameTypeSdPlayerRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSdTimeLimit
        '
        Me.txtGameTypeSdTimeLimit.AcceptsReturn = True
        Me.txtGameTypeSdTimeLimit.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeSdTimeLimit.Name = "txtGameTypeSdTimeLimit"
        Me.txtGameTypeSdTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdTimeLimit.TabIndex = 79
        Me.txtGameTypeSdTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSdGlobalBattleChatterProbability
        '
        Me.txtGameTypeSdGlobalBattleChatterProbability.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeSdGlobalBattleChatterProbability.Name = "txtGameTypeSdGlobalBattleChatterProbability"
        Me.txtGameTypeSdGlobalBattleChatterProbability.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdGlobalBattleChatterProbability.TabIndex = 75
        Me.txtGameTypeSdGlobalBattleChatterProbability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSdGlobalBattleChatterProbability
        '
        Me.lblGameTypeSdGlobalBattleChatterProbability.AutoSize = True
        Me.lblGameTypeSdGlobalBattleChatterProbability.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeSdGlobalBattleChatterProbability.Name = "lblGameTypeSdGlobalBattleChatterProbability"
        Me.lblGameTypeSdGlobalBattleChatterProbability.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeSdGlobalBattleChatterProbability.TabIndex = 81
        Me.lblGameTypeSdGlobalBattleChatterProbability.Text = "Battle Chatter:"
        '
        'txtGameTypeSdRoundLimit
        '
        Me.txtGameTypeSdRoundLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeSdRoundLimit.Name = "txtGameTypeSdRoundLimit"
        Me.txtGameTypeSdRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdRoundLimit.TabIndex = 77
        Me.txtGameTypeSdRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSdScoreLimit
        '
        Me.txtGameTypeSdScoreLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeSdScoreLimit.Name = "txtGameTypeSdScoreLimit"
        Me.txtGameTypeSdScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSdScoreLimit.TabIndex = 78
        Me.txtGameTypeSdScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSdRoundLimit
        '
        Me.lblGameTypeSdRoundLimit.AutoSize = True
        Me.lblGameTypeSdRoundLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeSdRoundLimit.Name = "lblGameTypeSdRoundLimit"
        Me.lblGameTypeSdRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeSdRoundLimit.TabIndex = 83
        Me.lblGameTypeSdRoundLimit.Text = "Round Limit:"
        '
        'lblGameTypeSdNumberOfLives
        '
        Me.lblGameTypeSdNumberOfLives.AutoSize = True
        Me.lblGameTypeSdNumberOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeSdNumberOfLives.Name = "lblGameTypeSdNumberOfLives"
        Me.lblGameTypeSdNumberOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeSdNumberOfLives.TabIndex = 80
        Me.lblGameTypeSdNumberOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeSdTimeLimit
        '
        Me.lblGameTypeSdTimeLimit.AutoSize = True
        Me.lblGameTypeSdTimeLimit.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeSdTimeLimit.Name = "lblGameTypeSdTimeLimit"
        Me.lblGameTypeSdTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeSdTimeLimit.TabIndex = 85
        Me.lblGameTypeSdTimeLimit.Text = "Time Limit:"
        '
        'cmdGameTpyeGetSd
        '
        Me.cmdGameTpyeGetSd.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetSd.Location = New System.Drawing.Point(6, 332)
        Me.cmdGameTpyeGetSd.Name = "cmdGameTpyeGetSd"
        Me.cmdGameTpyeGetSd.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetSd.TabIndex = 59
        Me.cmdGameTpyeGetSd.UseVisualStyleBackColor = True
        '
        'tpGameTypeC
        '
        Me.tpGameTypeC.Controls.Add(Me.gbGameTypeTwar)
        Me.tpGameTypeC.Location = New System.Drawing.Point(4, 22)
        Me.tpGameTypeC.Name = "tpGameTypeC"
        Me.tpGameTypeC.Size = New System.Drawing.Size(537, 541)
        Me.tpGameTypeC.TabIndex = 2
        Me.tpGameTypeC.Text = "Game Type C"
        Me.tpGameTypeC.UseVisualStyleBackColor = True
        '
        'gbGameTypeTwar
        '
        Me.gbGameTypeTwar.Controls.Add(Me.cmbGameTypeTwarShowEnemyCount)
        Me.gbGameTypeTwar.Controls.Add(Me.gbGameTypeTwarMomentum)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarSpawnPointFacingAngle)
        Me.gbGameTypeTwar.Controls.Add(Me.cmdGameTpyeGetTwar)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarShowEnemyCount)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarNeutralFlagLockTime)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarSpawnPointFacingAngle)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarSecondaryInfluencerBonus)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarNeutralFlagLockTime)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarSecondaryInfluencerBonus)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarFinalFlightTimeLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarCaptureAccelLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarCaptureAccelBonus)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarCaptureTime)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarRoundSwitch)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarFinalFlightTimeLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarRoundSwitch)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarCaptureTime)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarCaptureAccelBonus)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarCaptureAccelLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarNoOfLives)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarScoreLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarTimeLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarBattleChatter)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarBattleChatter)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarRoundLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.txtGameTypeTwarScoreLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarRoundLimit)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarNoOfLives)
        Me.gbGameTypeTwar.Controls.Add(Me.lblGameTypeTwarTimeLimit)
        Me.gbGameTypeTwar.Location = New System.Drawing.Point(6, 6)
        Me.gbGameTypeTwar.Name = "gbGameTypeTwar"
        Me.gbGameTypeTwar.Size = New System.Drawing.Size(399, 455)
        Me.gbGameTypeTwar.TabIndex = 61
        Me.gbGameTypeTwar.TabStop = False
        Me.gbGameTypeTwar.Text = "TWAR"
        '
        'cmbGameTypeTwarShowEnemyCount
        '
        Me.cmbGameTypeTwarShowEnemyCount.AccessibleDescription = ""
        Me.cmbGameTypeTwarShowEnemyCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGameTypeTwarShowEnemyCount.FormattingEnabled = True
        Me.cmbGameTypeTwarShowEnemyCount.Items.AddRange(New Object() {"0", "1"})
        Me.cmbGameTypeTwarShowEnemyCount.Location = New System.Drawing.Point(6, 357)
        Me.cmbGameTypeTwarShowEnemyCount.MaxDropDownItems = 15
        Me.cmbGameTypeTwarShowEnemyCount.Name = "cmbGameTypeTwarShowEnemyCount"
        Me.cmbGameTypeTwarShowEnemyCount.Size = New System.Drawing.Size(45, 21)
        Me.cmbGameTypeTwarShowEnemyCount.TabIndex = 168
        '
        'gbGameTypeTwarMomentum
        '
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.cmdGameTpyeGetTwarMomentum)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.cmbGameTypeTwarMenabled)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMblitzriegTime)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMradar)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMenabled)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMmultiplierBonus)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMradar)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMmultiplierBonusLimit)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMartillery)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMmaxMultiplier)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMdogs)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMflagCap)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMmax)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMkamikaze)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMdogs)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMmax)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMkillPlayer)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMartillery)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMmaxMultiplier)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMmultiplierBonusLimit)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMkillPlayer)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMblitzriegTime)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.lblGameTypeTwarMmultiplierBonus)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMkamikaze)
        Me.gbGameTypeTwarMomentum.Controls.Add(Me.txtGameTypeTwarMflagCap)
        Me.gbGameTypeTwarMomentum.Location = New System.Drawing.Point(222, 19)
        Me.gbGameTypeTwarMomentum.Name = "gbGameTypeTwarMomentum"
        Me.gbGameTypeTwarMomentum.Size = New System.Drawing.Size(171, 380)
        Me.gbGameTypeTwarMomentum.TabIndex = 62
        Me.gbGameTypeTwarMomentum.TabStop = False
        Me.gbGameTypeTwarMomentum.Text = "Momentum"
        '
        'cmdGameTpyeGetTwarMomentum
        '
        Me.cmdGameTpyeGetTwarMomentum.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetTwarMomentum.Location = New System.Drawing.Point(6, 331)
        Me.cmdGameTpyeGetTwarMomentum.Name = "cmdGameTpyeGetTwarMomentum"
        Me.cmdGameTpyeGetTwarMomentum.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetTwarMomentum.TabIndex = 165
        Me.cmdGameTpyeGetTwarMomentum.UseVisualStyleBackColor = True
        '
        'cmbGameTypeTwarMenabled
        '
        Me.cmbGameTypeTwarMenabled.AccessibleDescription = ""
        Me.cmbGameTypeTwarMenabled.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGameTypeTwarMenabled.FormattingEnabled = True
        Me.cmbGameTypeTwarMenabled.Items.AddRange(New Object() {"0", "1"})
        Me.cmbGameTypeTwarMenabled.Location = New System.Drawing.Point(6, 19)
        Me.cmbGameTypeTwarMenabled.MaxDropDownItems = 15
        Me.cmbGameTypeTwarMenabled.Name = "cmbGameTypeTwarMenabled"
        Me.cmbGameTypeTwarMenabled.Size = New System.Drawing.Size(45, 21)
        Me.cmbGameTypeTwarMenabled.TabIndex = 164
        '
        'lblGameTypeTwarMblitzriegTime
        '
        Me.lblGameTypeTwarMblitzriegTime.AutoSize = True
        Me.lblGameTypeTwarMblitzriegTime.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeTwarMblitzriegTime.Name = "lblGameTypeTwarMblitzriegTime"
        Me.lblGameTypeTwarMblitzriegTime.Size = New System.Drawing.Size(78, 13)
        Me.lblGameTypeTwarMblitzriegTime.TabIndex = 163
        Me.lblGameTypeTwarMblitzriegTime.Text = "Blitzkrieg Time:"
        '
        'txtGameTypeTwarMradar
        '
        Me.txtGameTypeTwarMradar.AcceptsReturn = True
        Me.txtGameTypeTwarMradar.Location = New System.Drawing.Point(6, 305)
        Me.txtGameTypeTwarMradar.Name = "txtGameTypeTwarMradar"
        Me.txtGameTypeTwarMradar.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMradar.TabIndex = 138
        Me.txtGameTypeTwarMradar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarMenabled
        '
        Me.lblGameTypeTwarMenabled.AutoSize = True
        Me.lblGameTypeTwarMenabled.Location = New System.Drawing.Point(57, 22)
        Me.lblGameTypeTwarMenabled.Name = "lblGameTypeTwarMenabled"
        Me.lblGameTypeTwarMenabled.Size = New System.Drawing.Size(49, 13)
        Me.lblGameTypeTwarMenabled.TabIndex = 151
        Me.lblGameTypeTwarMenabled.Text = "Enabled:"
        '
        'txtGameTypeTwarMmultiplierBonus
        '
        Me.txtGameTypeTwarMmultiplierBonus.Location = New System.Drawing.Point(6, 253)
        Me.txtGameTypeTwarMmultiplierBonus.Name = "txtGameTypeTwarMmultiplierBonus"
        Me.txtGameTypeTwarMmultiplierBonus.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMmultiplierBonus.TabIndex = 136
        Me.txtGameTypeTwarMmultiplierBonus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarMradar
        '
        Me.lblGameTypeTwarMradar.AutoSize = True
        Me.lblGameTypeTwarMradar.Location = New System.Drawing.Point(49, 308)
        Me.lblGameTypeTwarMradar.Name = "lblGameTypeTwarMradar"
        Me.lblGameTypeTwarMradar.Size = New System.Drawing.Size(39, 13)
        Me.lblGameTypeTwarMradar.TabIndex = 159
        Me.lblGameTypeTwarMradar.Text = "Radar:"
        '
        'txtGameTypeTwarMmultiplierBonusLimit
        '
        Me.txtGameTypeTwarMmultiplierBonusLimit.Location = New System.Drawing.Point(6, 279)
        Me.txtGameTypeTwarMmultiplierBonusLimit.Name = "txtGameTypeTwarMmultiplierBonusLimit"
        Me.txtGameTypeTwarMmultiplierBonusLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMmultiplierBonusLimit.TabIndex = 137
        Me.txtGameTypeTwarMmultiplierBonusLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarMartillery
        '
        Me.lblGameTypeTwarMartillery.AutoSize = True
        Me.lblGameTypeTwarMartillery.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeTwarMartillery.Name = "lblGameTypeTwarMartillery"
        Me.lblGameTypeTwarMartillery.Size = New System.Drawing.Size(43, 13)
        Me.lblGameTypeTwarMartillery.TabIndex = 162
        Me.lblGameTypeTwarMartillery.Text = "Artillery:"
        '
        'txtGameTypeTwarMmaxMultiplier
        '
        Me.txtGameTypeTwarMmaxMultiplier.Location = New System.Drawing.Point(6, 227)
        Me.txtGameTypeTwarMmaxMultiplier.Name = "txtGameTypeTwarMmaxMultiplier"
        Me.txtGameTypeTwarMmaxMultiplier.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMmaxMultiplier.TabIndex = 135
        Me.txtGameTypeTwarMmaxMultiplier.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarMdogs
        '
        Me.txtGameTypeTwarMdogs.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeTwarMdogs.Name = "txtGameTypeTwarMdogs"
        Me.txtGameTypeTwarMdogs.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMdogs.TabIndex = 139
        Me.txtGameTypeTwarMdogs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarMflagCap
        '
        Me.lblGameTypeTwarMflagCap.AutoSize = True
        Me.lblGameTypeTwarMflagCap.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeTwarMflagCap.Name = "lblGameTypeTwarMflagCap"
        Me.lblGameTypeTwarMflagCap.Size = New System.Drawing.Size(52, 13)
        Me.lblGameTypeTwarMflagCap.TabIndex = 152
        Me.lblGameTypeTwarMflagCap.Text = "Flag Cap:"
        '
        'txtGameTypeTwarMmax
        '
        Me.txtGameTypeTwarMmax.Location = New System.Drawing.Point(6, 201)
        Me.txtGameTypeTwarMmax.Name = "txtGameTypeTwarMmax"
        Me.txtGameTypeTwarMmax.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMmax.TabIndex = 134
        Me.txtGameTypeTwarMmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarMkamikaze
        '
        Me.lblGameTypeTwarMkamikaze.AutoSize = True
        Me.lblGameTypeTwarMkamikaze.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeTwarMkamikaze.Name = "lblGameTypeTwarMkamikaze"
        Me.lblGameTypeTwarMkamikaze.Size = New System.Drawing.Size(56, 13)
        Me.lblGameTypeTwarMkamikaze.TabIndex = 153
        Me.lblGameTypeTwarMkamikaze.Text = "Kamikaze:"
        '
        'lblGameTypeTwarMdogs
        '
        Me.lblGameTypeTwarMdogs.AutoSize = True
        Me.lblGameTypeTwarMdogs.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeTwarMdogs.Name = "lblGameTypeTwarMdogs"
        Me.lblGameTypeTwarMdogs.Size = New System.Drawing.Size(35, 13)
        Me.lblGameTypeTwarMdogs.TabIndex = 150
        Me.lblGameTypeTwarMdogs.Text = "Dogs:"
        '
        'lblGameTypeTwarMmax
        '
        Me.lblGameTypeTwarMmax.AutoSize = True
        Me.lblGameTypeTwarMmax.Location = New System.Drawing.Point(49, 204)
        Me.lblGameTypeTwarMmax.Name = "lblGameTypeTwarMmax"
        Me.lblGameTypeTwarMmax.Size = New System.Drawing.Size(30, 13)
        Me.lblGameTypeTwarMmax.TabIndex = 155
        Me.lblGameTypeTwarMmax.Text = "Max:"
        '
        'txtGameTypeTwarMkillPlayer
        '
        Me.txtGameTypeTwarMkillPlayer.AcceptsReturn = True
        Me.txtGameTypeTwarMkillPlayer.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeTwarMkillPlayer.Name = "txtGameTypeTwarMkillPlayer"
        Me.txtGameTypeTwarMkillPlayer.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMkillPlayer.TabIndex = 143
        Me.txtGameTypeTwarMkillPlayer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarMartillery
        '
        Me.txtGameTypeTwarMartillery.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeTwarMartillery.Name = "txtGameTypeTwarMartillery"
        Me.txtGameTypeTwarMartillery.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMartillery.TabIndex = 130
        Me.txtGameTypeTwarMartillery.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarMmaxMultiplier
        '
        Me.lblGameTypeTwarMmaxMultiplier.AutoSize = True
        Me.lblGameTypeTwarMmaxMultiplier.Location = New System.Drawing.Point(49, 230)
        Me.lblGameTypeTwarMmaxMultiplier.Name = "lblGameTypeTwarMmaxMultiplier"
        Me.lblGameTypeTwarMmaxMultiplier.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeTwarMmaxMultiplier.TabIndex = 156
        Me.lblGameTypeTwarMmaxMultiplier.Text = "Max Multiplier:"
        '
        'lblGameTypeTwarMmultiplierBonusLimit
        '
        Me.lblGameTypeTwarMmultiplierBonusLimit.AutoSize = True
        Me.lblGameTypeTwarMmultiplierBonusLimit.Location = New System.Drawing.Point(49, 282)
        Me.lblGameTypeTwarMmultiplierBonusLimit.Name = "lblGameTypeTwarMmultiplierBonusLimit"
        Me.lblGameTypeTwarMmultiplierBonusLimit.Size = New System.Drawing.Size(108, 13)
        Me.lblGameTypeTwarMmultiplierBonusLimit.TabIndex = 158
        Me.lblGameTypeTwarMmultiplierBonusLimit.Text = "Multiplier Bonus Limit:"
        '
        'lblGameTypeTwarMkillPlayer
        '
        Me.lblGameTypeTwarMkillPlayer.AutoSize = True
        Me.lblGameTypeTwarMkillPlayer.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeTwarMkillPlayer.Name = "lblGameTypeTwarMkillPlayer"
        Me.lblGameTypeTwarMkillPlayer.Size = New System.Drawing.Size(55, 13)
        Me.lblGameTypeTwarMkillPlayer.TabIndex = 154
        Me.lblGameTypeTwarMkillPlayer.Text = "Kill Player:"
        '
        'txtGameTypeTwarMblitzriegTime
        '
        Me.txtGameTypeTwarMblitzriegTime.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeTwarMblitzriegTime.Name = "txtGameTypeTwarMblitzriegTime"
        Me.txtGameTypeTwarMblitzriegTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMblitzriegTime.TabIndex = 131
        Me.txtGameTypeTwarMblitzriegTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarMmultiplierBonus
        '
        Me.lblGameTypeTwarMmultiplierBonus.AutoSize = True
        Me.lblGameTypeTwarMmultiplierBonus.Location = New System.Drawing.Point(49, 256)
        Me.lblGameTypeTwarMmultiplierBonus.Name = "lblGameTypeTwarMmultiplierBonus"
        Me.lblGameTypeTwarMmultiplierBonus.Size = New System.Drawing.Size(84, 13)
        Me.lblGameTypeTwarMmultiplierBonus.TabIndex = 157
        Me.lblGameTypeTwarMmultiplierBonus.Text = "Multiplier Bonus:"
        '
        'txtGameTypeTwarMkamikaze
        '
        Me.txtGameTypeTwarMkamikaze.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeTwarMkamikaze.Name = "txtGameTypeTwarMkamikaze"
        Me.txtGameTypeTwarMkamikaze.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMkamikaze.TabIndex = 142
        Me.txtGameTypeTwarMkamikaze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarMflagCap
        '
        Me.txtGameTypeTwarMflagCap.AcceptsReturn = True
        Me.txtGameTypeTwarMflagCap.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeTwarMflagCap.Name = "txtGameTypeTwarMflagCap"
        Me.txtGameTypeTwarMflagCap.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarMflagCap.TabIndex = 141
        Me.txtGameTypeTwarMflagCap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarSpawnPointFacingAngle
        '
        Me.lblGameTypeTwarSpawnPointFacingAngle.AutoSize = True
        Me.lblGameTypeTwarSpawnPointFacingAngle.Location = New System.Drawing.Point(49, 386)
        Me.lblGameTypeTwarSpawnPointFacingAngle.Name = "lblGameTypeTwarSpawnPointFacingAngle"
        Me.lblGameTypeTwarSpawnPointFacingAngle.Size = New System.Drawing.Size(135, 13)
        Me.lblGameTypeTwarSpawnPointFacingAngle.TabIndex = 167
        Me.lblGameTypeTwarSpawnPointFacingAngle.Text = "Spawn Point Facing Angle:"
        '
        'cmdGameTpyeGetTwar
        '
        Me.cmdGameTpyeGetTwar.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetTwar.Location = New System.Drawing.Point(6, 409)
        Me.cmdGameTpyeGetTwar.Name = "cmdGameTpyeGetTwar"
        Me.cmdGameTpyeGetTwar.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetTwar.TabIndex = 61
        Me.cmdGameTpyeGetTwar.UseVisualStyleBackColor = True
        '
        'lblGameTypeTwarShowEnemyCount
        '
        Me.lblGameTypeTwarShowEnemyCount.AutoSize = True
        Me.lblGameTypeTwarShowEnemyCount.Location = New System.Drawing.Point(57, 360)
        Me.lblGameTypeTwarShowEnemyCount.Name = "lblGameTypeTwarShowEnemyCount"
        Me.lblGameTypeTwarShowEnemyCount.Size = New System.Drawing.Size(103, 13)
        Me.lblGameTypeTwarShowEnemyCount.TabIndex = 166
        Me.lblGameTypeTwarShowEnemyCount.Text = "Show Enemy Count:"
        '
        'txtGameTypeTwarNeutralFlagLockTime
        '
        Me.txtGameTypeTwarNeutralFlagLockTime.Location = New System.Drawing.Point(6, 305)
        Me.txtGameTypeTwarNeutralFlagLockTime.Name = "txtGameTypeTwarNeutralFlagLockTime"
        Me.txtGameTypeTwarNeutralFlagLockTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarNeutralFlagLockTime.TabIndex = 132
        Me.txtGameTypeTwarNeutralFlagLockTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarSpawnPointFacingAngle
        '
        Me.txtGameTypeTwarSpawnPointFacingAngle.AcceptsReturn = True
        Me.txtGameTypeTwarSpawnPointFacingAngle.Location = New System.Drawing.Point(6, 383)
        Me.txtGameTypeTwarSpawnPointFacingAngle.Name = "txtGameTypeTwarSpawnPointFacingAngle"
        Me.txtGameTypeTwarSpawnPointFacingAngle.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarSpawnPointFacingAngle.TabIndex = 165
        Me.txtGameTypeTwarSpawnPointFacingAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarSecondaryInfluencerBonus
        '
        Me.txtGameTypeTwarSecondaryInfluencerBonus.AcceptsReturn = True
        Me.txtGameTypeTwarSecondaryInfluencerBonus.Location = New System.Drawing.Point(6, 331)
        Me.txtGameTypeTwarSecondaryInfluencerBonus.Name = "txtGameTypeTwarSecondaryInfluencerBonus"
        Me.txtGameTypeTwarSecondaryInfluencerBonus.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarSecondaryInfluencerBonus.TabIndex = 133
        Me.txtGameTypeTwarSecondaryInfluencerBonus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarNeutralFlagLockTime
        '
        Me.lblGameTypeTwarNeutralFlagLockTime.AutoSize = True
        Me.lblGameTypeTwarNeutralFlagLockTime.Location = New System.Drawing.Point(49, 308)
        Me.lblGameTypeTwarNeutralFlagLockTime.Name = "lblGameTypeTwarNeutralFlagLockTime"
        Me.lblGameTypeTwarNeutralFlagLockTime.Size = New System.Drawing.Size(120, 13)
        Me.lblGameTypeTwarNeutralFlagLockTime.TabIndex = 160
        Me.lblGameTypeTwarNeutralFlagLockTime.Text = "Neutral Flag Lock Time:"
        '
        'lblGameTypeTwarSecondaryInfluencerBonus
        '
        Me.lblGameTypeTwarSecondaryInfluencerBonus.AutoSize = True
        Me.lblGameTypeTwarSecondaryInfluencerBonus.Location = New System.Drawing.Point(49, 334)
        Me.lblGameTypeTwarSecondaryInfluencerBonus.Name = "lblGameTypeTwarSecondaryInfluencerBonus"
        Me.lblGameTypeTwarSecondaryInfluencerBonus.Size = New System.Drawing.Size(144, 13)
        Me.lblGameTypeTwarSecondaryInfluencerBonus.TabIndex = 161
        Me.lblGameTypeTwarSecondaryInfluencerBonus.Text = "Secondary Influencer Bonus:"
        '
        'lblGameTypeTwarFinalFlightTimeLimit
        '
        Me.lblGameTypeTwarFinalFlightTimeLimit.AutoSize = True
        Me.lblGameTypeTwarFinalFlightTimeLimit.Location = New System.Drawing.Point(49, 282)
        Me.lblGameTypeTwarFinalFlightTimeLimit.Name = "lblGameTypeTwarFinalFlightTimeLimit"
        Me.lblGameTypeTwarFinalFlightTimeLimit.Size = New System.Drawing.Size(108, 13)
        Me.lblGameTypeTwarFinalFlightTimeLimit.TabIndex = 149
        Me.lblGameTypeTwarFinalFlightTimeLimit.Text = "Final Fight Time Limit:"
        '
        'lblGameTypeTwarFinalFlightFlagRespawnPenalty
        '
        Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty.AutoSize = True
        Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty.Location = New System.Drawing.Point(49, 256)
        Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty.Name = "lblGameTypeTwarFinalFlightFlagRespawnPenalty"
        Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty.Size = New System.Drawing.Size(167, 13)
        Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty.TabIndex = 148
        Me.lblGameTypeTwarFinalFlightFlagRespawnPenalty.Text = "Final Fight Flag Respawn Penalty:"
        '
        'lblGameTypeTwarCaptureAccelLimit
        '
        Me.lblGameTypeTwarCaptureAccelLimit.AutoSize = True
        Me.lblGameTypeTwarCaptureAccelLimit.Location = New System.Drawing.Point(49, 230)
        Me.lblGameTypeTwarCaptureAccelLimit.Name = "lblGameTypeTwarCaptureAccelLimit"
        Me.lblGameTypeTwarCaptureAccelLimit.Size = New System.Drawing.Size(101, 13)
        Me.lblGameTypeTwarCaptureAccelLimit.TabIndex = 147
        Me.lblGameTypeTwarCaptureAccelLimit.Text = "Capture Accel Limit:"
        '
        'lblGameTypeTwarCaptureAccelBonus
        '
        Me.lblGameTypeTwarCaptureAccelBonus.AutoSize = True
        Me.lblGameTypeTwarCaptureAccelBonus.Location = New System.Drawing.Point(49, 204)
        Me.lblGameTypeTwarCaptureAccelBonus.Name = "lblGameTypeTwarCaptureAccelBonus"
        Me.lblGameTypeTwarCaptureAccelBonus.Size = New System.Drawing.Size(110, 13)
        Me.lblGameTypeTwarCaptureAccelBonus.TabIndex = 146
        Me.lblGameTypeTwarCaptureAccelBonus.Text = "Capture Accel Bonus:"
        '
        'lblGameTypeTwarCaptureTime
        '
        Me.lblGameTypeTwarCaptureTime.AutoSize = True
        Me.lblGameTypeTwarCaptureTime.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeTwarCaptureTime.Name = "lblGameTypeTwarCaptureTime"
        Me.lblGameTypeTwarCaptureTime.Size = New System.Drawing.Size(73, 13)
        Me.lblGameTypeTwarCaptureTime.TabIndex = 145
        Me.lblGameTypeTwarCaptureTime.Text = "Capture Time:"
        '
        'lblGameTypeTwarRoundSwitch
        '
        Me.lblGameTypeTwarRoundSwitch.AutoSize = True
        Me.lblGameTypeTwarRoundSwitch.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeTwarRoundSwitch.Name = "lblGameTypeTwarRoundSwitch"
        Me.lblGameTypeTwarRoundSwitch.Size = New System.Drawing.Size(77, 13)
        Me.lblGameTypeTwarRoundSwitch.TabIndex = 144
        Me.lblGameTypeTwarRoundSwitch.Text = "Round Switch:"
        '
        'txtGameTypeTwarFinalFlightTimeLimit
        '
        Me.txtGameTypeTwarFinalFlightTimeLimit.Location = New System.Drawing.Point(6, 279)
        Me.txtGameTypeTwarFinalFlightTimeLimit.Name = "txtGameTypeTwarFinalFlightTimeLimit"
        Me.txtGameTypeTwarFinalFlightTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarFinalFlightTimeLimit.TabIndex = 129
        Me.txtGameTypeTwarFinalFlightTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarRoundSwitch
        '
        Me.txtGameTypeTwarRoundSwitch.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeTwarRoundSwitch.Name = "txtGameTypeTwarRoundSwitch"
        Me.txtGameTypeTwarRoundSwitch.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarRoundSwitch.TabIndex = 124
        Me.txtGameTypeTwarRoundSwitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarFinalFlightFlagRespawnPenalty
        '
        Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty.AcceptsReturn = True
        Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty.Location = New System.Drawing.Point(6, 253)
        Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty.Name = "txtGameTypeTwarFinalFlightFlagRespawnPenalty"
        Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty.TabIndex = 128
        Me.txtGameTypeTwarFinalFlightFlagRespawnPenalty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarCaptureTime
        '
        Me.txtGameTypeTwarCaptureTime.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeTwarCaptureTime.Name = "txtGameTypeTwarCaptureTime"
        Me.txtGameTypeTwarCaptureTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarCaptureTime.TabIndex = 125
        Me.txtGameTypeTwarCaptureTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarCaptureAccelBonus
        '
        Me.txtGameTypeTwarCaptureAccelBonus.Location = New System.Drawing.Point(6, 201)
        Me.txtGameTypeTwarCaptureAccelBonus.Name = "txtGameTypeTwarCaptureAccelBonus"
        Me.txtGameTypeTwarCaptureAccelBonus.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarCaptureAccelBonus.TabIndex = 126
        Me.txtGameTypeTwarCaptureAccelBonus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarCaptureAccelLimit
        '
        Me.txtGameTypeTwarCaptureAccelLimit.Location = New System.Drawing.Point(6, 227)
        Me.txtGameTypeTwarCaptureAccelLimit.Name = "txtGameTypeTwarCaptureAccelLimit"
        Me.txtGameTypeTwarCaptureAccelLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarCaptureAccelLimit.TabIndex = 127
        Me.txtGameTypeTwarCaptureAccelLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarNoOfLives
        '
        Me.txtGameTypeTwarNoOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeTwarNoOfLives.Name = "txtGameTypeTwarNoOfLives"
        Me.txtGameTypeTwarNoOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarNoOfLives.TabIndex = 114
        Me.txtGameTypeTwarNoOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarScoreLimit
        '
        Me.lblGameTypeTwarScoreLimit.AutoSize = True
        Me.lblGameTypeTwarScoreLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeTwarScoreLimit.Name = "lblGameTypeTwarScoreLimit"
        Me.lblGameTypeTwarScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeTwarScoreLimit.TabIndex = 122
        Me.lblGameTypeTwarScoreLimit.Text = "Score Limit:"
        '
        'txtGameTypeTwarTimeLimit
        '
        Me.txtGameTypeTwarTimeLimit.AcceptsReturn = True
        Me.txtGameTypeTwarTimeLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeTwarTimeLimit.Name = "txtGameTypeTwarTimeLimit"
        Me.txtGameTypeTwarTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarTimeLimit.TabIndex = 118
        Me.txtGameTypeTwarTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarBattleChatter
        '
        Me.txtGameTypeTwarBattleChatter.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeTwarBattleChatter.Name = "txtGameTypeTwarBattleChatter"
        Me.txtGameTypeTwarBattleChatter.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarBattleChatter.TabIndex = 115
        Me.txtGameTypeTwarBattleChatter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarBattleChatter
        '
        Me.lblGameTypeTwarBattleChatter.AutoSize = True
        Me.lblGameTypeTwarBattleChatter.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeTwarBattleChatter.Name = "lblGameTypeTwarBattleChatter"
        Me.lblGameTypeTwarBattleChatter.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeTwarBattleChatter.TabIndex = 120
        Me.lblGameTypeTwarBattleChatter.Text = "Battle Chatter:"
        '
        'txtGameTypeTwarRoundLimit
        '
        Me.txtGameTypeTwarRoundLimit.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeTwarRoundLimit.Name = "txtGameTypeTwarRoundLimit"
        Me.txtGameTypeTwarRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarRoundLimit.TabIndex = 116
        Me.txtGameTypeTwarRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTwarScoreLimit
        '
        Me.txtGameTypeTwarScoreLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeTwarScoreLimit.Name = "txtGameTypeTwarScoreLimit"
        Me.txtGameTypeTwarScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTwarScoreLimit.TabIndex = 117
        Me.txtGameTypeTwarScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTwarRoundLimit
        '
        Me.lblGameTypeTwarRoundLimit.AutoSize = True
        Me.lblGameTypeTwarRoundLimit.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeTwarRoundLimit.Name = "lblGameTypeTwarRoundLimit"
        Me.lblGameTypeTwarRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeTwarRoundLimit.TabIndex = 121
        Me.lblGameTypeTwarRoundLimit.Text = "Round Limit:"
        '
        'lblGameTypeTwarNoOfLives
        '
        Me.lblGameTypeTwarNoOfLives.AutoSize = True
        Me.lblGameTypeTwarNoOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeTwarNoOfLives.Name = "lblGameTypeTwarNoOfLives"
        Me.lblGameTypeTwarNoOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeTwarNoOfLives.TabIndex = 119
        Me.lblGameTypeTwarNoOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeTwarTimeLimit
        '
        Me.lblGameTypeTwarTimeLimit.AutoSize = True
        Me.lblGameTypeTwarTimeLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeTwarTimeLimit.Name = "lblGameTypeTwarTimeLimit"
        Me.lblGameTypeTwarTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeTwarTimeLimit.TabIndex = 123
        Me.lblGameTypeTwarTimeLimit.Text = "Time Limit:"
        '
        'cmdGameTypeSendAll
        '
        Me.cmdGameTypeSendAll.Image = My.Resources.Resources.up
        Me.cmdGameTypeSendAll.Location = New System.Drawing.Point(714, 19)
        Me.cmdGameTypeSendAll.Name = "cmdGameTypeSendAll"
        Me.cmdGameTypeSendAll.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTypeSendAll.TabIndex = 56
        Me.cmdGameTypeSendAll.UseVisualStyleBackColor = True
        '
        'gbGameTypeGameType
        '
        Me.gbGameTypeGameType.Controls.Add(Me.cmdGameTypeGameTypeSend)
        Me.gbGameTypeGameType.Controls.Add(Me.cmdGameTypeGameTypeGat)
        Me.gbGameTypeGameType.Controls.Add(Me.lbGameTypeGameType)
        Me.gbGameTypeGameType.Location = New System.Drawing.Point(557, 47)
        Me.gbGameTypeGameType.Name = "gbGameTypeGameType"
        Me.gbGameTypeGameType.Size = New System.Drawing.Size(143, 213)
        Me.gbGameTypeGameType.TabIndex = 1
        Me.gbGameTypeGameType.TabStop = False
        Me.gbGameTypeGameType.Text = "Game Type"
        '
        'cmdGameTypeGameTypeSend
        '
        Me.cmdGameTypeGameTypeSend.Image = My.Resources.Resources.up
        Me.cmdGameTypeGameTypeSend.Location = New System.Drawing.Point(97, 65)
        Me.cmdGameTypeGameTypeSend.Name = "cmdGameTypeGameTypeSend"
        Me.cmdGameTypeGameTypeSend.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTypeGameTypeSend.TabIndex = 55
        Me.cmdGameTypeGameTypeSend.UseVisualStyleBackColor = True
        '
        'cmdGameTypeGameTypeGat
        '
        Me.cmdGameTypeGameTypeGat.Image = My.Resources.Resources.down
        Me.cmdGameTypeGameTypeGat.Location = New System.Drawing.Point(97, 19)
        Me.cmdGameTypeGameTypeGat.Name = "cmdGameTypeGameTypeGat"
        Me.cmdGameTypeGameTypeGat.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTypeGameTypeGat.TabIndex = 54
        Me.cmdGameTypeGameTypeGat.UseVisualStyleBackColor = True
        '
        'lbGameTypeGameType
        '
        Me.lbGameTypeGameType.FormattingEnabled = True
        Me.lbGameTypeGameType.Items.AddRange(New Object() {"CTF", "DOM", "DM", "KOTH", "SAB", "SD", "TDM", "TWAR"})
        Me.lbGameTypeGameType.Location = New System.Drawing.Point(6, 19)
        Me.lbGameTypeGameType.Name = "lbGameTypeGameType"
        Me.lbGameTypeGameType.Size = New System.Drawing.Size(85, 186)
        Me.lbGameTypeGameType.TabIndex = 26
        '
        'tpPlayers
        '
        Me.tpPlayers.Controls.Add(Me.gbPlayers)
        Me.tpPlayers.Location = New System.Drawing.Point(4, 22)
        Me.tpPlayers.Name = "tpPlayers"
        Me.tpPlayers.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPlayers.Size = New System.Drawing.Size(760, 595)
        Me.tpPlayers.TabIndex = 5
        Me.tpPlayers.Text = "Players"
        Me.tpPlayers.UseVisualStyleBackColor = True
        '
        'gbPlayers
        '
        Me.gbPlayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbPlayers.Controls.Add(Me.gbAutoPlayers)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerUnBanPlayer)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerSave)
        Me.gbPlayers.Controls.Add(Me.chkPlayerFullDataRow)
        Me.gbPlayers.Controls.Add(Me.chkPlayersGUID)
        Me.gbPlayers.Controls.Add(Me.chkPlayerNameNoColour)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerBan)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerTempBan)
    End Sub
End Class
