Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.lblGameTypeDmNumberOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeDmNumberOfLives.Name = "lblGameTypeDmNumberOfLives"
        Me.lblGameTypeDmNumberOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeDmNumberOfLives.TabIndex = 20
        Me.lblGameTypeDmNumberOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeDmTimeLimit
        '
        Me.lblGameTypeDmTimeLimit.AutoSize = True
        Me.lblGameTypeDmTimeLimit.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeDmTimeLimit.Name = "lblGameTypeDmTimeLimit"
        Me.lblGameTypeDmTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeDmTimeLimit.TabIndex = 25
        Me.lblGameTypeDmTimeLimit.Text = "Time Limit:"
        '
        'lblGameTypeDmRoundLimit
        '
        Me.lblGameTypeDmRoundLimit.AutoSize = True
        Me.lblGameTypeDmRoundLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeDmRoundLimit.Name = "lblGameTypeDmRoundLimit"
        Me.lblGameTypeDmRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeDmRoundLimit.TabIndex = 23
        Me.lblGameTypeDmRoundLimit.Text = "Round Limit:"
        '
        'txtGameTypeDmRoundLimit
        '
        Me.txtGameTypeDmRoundLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeDmRoundLimit.Name = "txtGameTypeDmRoundLimit"
        Me.txtGameTypeDmRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDmRoundLimit.TabIndex = 17
        Me.txtGameTypeDmRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeDmGlobalBattleChatterProbability
        '
        Me.txtGameTypeDmGlobalBattleChatterProbability.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeDmGlobalBattleChatterProbability.Name = "txtGameTypeDmGlobalBattleChatterProbability"
        Me.txtGameTypeDmGlobalBattleChatterProbability.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDmGlobalBattleChatterProbability.TabIndex = 15
        Me.txtGameTypeDmGlobalBattleChatterProbability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeDmPlayerRespawnDelay
        '
        Me.txtGameTypeDmPlayerRespawnDelay.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeDmPlayerRespawnDelay.Name = "txtGameTypeDmPlayerRespawnDelay"
        Me.txtGameTypeDmPlayerRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDmPlayerRespawnDelay.TabIndex = 16
        Me.txtGameTypeDmPlayerRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDmScoreLimit
        '
        Me.lblGameTypeDmScoreLimit.AutoSize = True
        Me.lblGameTypeDmScoreLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeDmScoreLimit.Name = "lblGameTypeDmScoreLimit"
        Me.lblGameTypeDmScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeDmScoreLimit.TabIndex = 24
        Me.lblGameTypeDmScoreLimit.Text = "Score Limit:"
        '
        'gbGameTypeDom
        '
        Me.gbGameTypeDom.Controls.Add(Me.cmdGameTpyeGetDom)
        Me.gbGameTypeDom.Controls.Add(Me.lblGameTypeDomWaveRespawnDelay)
        Me.gbGameTypeDom.Controls.Add(Me.txtGameTypeDomNumberOfLives)
        Me.gbGameTypeDom.Controls.Add(Me.txtGameTypeDomWaveRespawnDelay)
        Me.gbGameTypeDom.Controls.Add(Me.lblGameTypeDomPlayerRespawnDelay)
        Me.gbGameTypeDom.Controls.Add(Me.txtGameTypeDomTimeLimit)
        Me.gbGameTypeDom.Controls.Add(Me.lblGameTypeDomGlobalBattleChatterProbability)
        Me.gbGameTypeDom.Controls.Add(Me.txtGameTypeDomScoreLimit)
        Me.gbGameTypeDom.Controls.Add(Me.lblGameTypeDomNumberOfLives)
        Me.gbGameTypeDom.Controls.Add(Me.lblGameTypeDomTimeLimit)
        Me.gbGameTypeDom.Controls.Add(Me.lblGameTypeDomRoundLimit)
        Me.gbGameTypeDom.Controls.Add(Me.txtGameTypeDomRoundLimit)
        Me.gbGameTypeDom.Controls.Add(Me.txtGameTypeDomGlobalBattleChatterProbability)
        Me.gbGameTypeDom.Controls.Add(Me.txtGameTypeDomPlayerRespawnDelay)
        Me.gbGameTypeDom.Controls.Add(Me.lblGameTypeDomScoreLimit)
        Me.gbGameTypeDom.Location = New System.Drawing.Point(6, 260)
        Me.gbGameTypeDom.Name = "gbGameTypeDom"
        Me.gbGameTypeDom.Size = New System.Drawing.Size(171, 248)
        Me.gbGameTypeDom.TabIndex = 57
        Me.gbGameTypeDom.TabStop = False
        Me.gbGameTypeDom.Text = "DOM"
        '
        'cmdGameTpyeGetDom
        '
        Me.cmdGameTpyeGetDom.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetDom.Location = New System.Drawing.Point(6, 201)
        Me.cmdGameTpyeGetDom.Name = "cmdGameTpyeGetDom"
        Me.cmdGameTpyeGetDom.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetDom.TabIndex = 59
        Me.cmdGameTpyeGetDom.UseVisualStyleBackColor = True
        '
        'lblGameTypeDomWaveRespawnDelay
        '
        Me.lblGameTypeDomWaveRespawnDelay.AutoSize = True
        Me.lblGameTypeDomWaveRespawnDelay.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeDomWaveRespawnDelay.Name = "lblGameTypeDomWaveRespawnDelay"
        Me.lblGameTypeDomWaveRespawnDelay.Size = New System.Drawing.Size(117, 13)
        Me.lblGameTypeDomWaveRespawnDelay.TabIndex = 41
        Me.lblGameTypeDomWaveRespawnDelay.Text = "Wave Respawn Delay:"
        '
        'txtGameTypeDomNumberOfLives
        '
        Me.txtGameTypeDomNumberOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeDomNumberOfLives.Name = "txtGameTypeDomNumberOfLives"
        Me.txtGameTypeDomNumberOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDomNumberOfLives.TabIndex = 28
        Me.txtGameTypeDomNumberOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeDomWaveRespawnDelay
        '
        Me.txtGameTypeDomWaveRespawnDelay.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeDomWaveRespawnDelay.Name = "txtGameTypeDomWaveRespawnDelay"
        Me.txtGameTypeDomWaveRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDomWaveRespawnDelay.TabIndex = 40
        Me.txtGameTypeDomWaveRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDomPlayerRespawnDelay
        '
        Me.lblGameTypeDomPlayerRespawnDelay.AutoSize = True
        Me.lblGameTypeDomPlayerRespawnDelay.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeDomPlayerRespawnDelay.Name = "lblGameTypeDomPlayerRespawnDelay"
        Me.lblGameTypeDomPlayerRespawnDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblGameTypeDomPlayerRespawnDelay.TabIndex = 36
        Me.lblGameTypeDomPlayerRespawnDelay.Text = "Respawn Delay:"
        '
        'txtGameTypeDomTimeLimit
        '
        Me.txtGameTypeDomTimeLimit.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeDomTimeLimit.Name = "txtGameTypeDomTimeLimit"
        Me.txtGameTypeDomTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDomTimeLimit.TabIndex = 33
        Me.txtGameTypeDomTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDomGlobalBattleChatterProbability
        '
        Me.lblGameTypeDomGlobalBattleChatterProbability.AutoSize = True
        Me.lblGameTypeDomGlobalBattleChatterProbability.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeDomGlobalBattleChatterProbability.Name = "lblGameTypeDomGlobalBattleChatterProbability"
        Me.lblGameTypeDomGlobalBattleChatterProbability.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeDomGlobalBattleChatterProbability.TabIndex = 35
        Me.lblGameTypeDomGlobalBattleChatterProbability.Text = "Battle Chatter:"
        '
        'txtGameTypeDomScoreLimit
        '
        Me.txtGameTypeDomScoreLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeDomScoreLimit.Name = "txtGameTypeDomScoreLimit"
        Me.txtGameTypeDomScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDomScoreLimit.TabIndex = 32
        Me.txtGameTypeDomScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDomNumberOfLives
        '
        Me.lblGameTypeDomNumberOfLives.AutoSize = True
        Me.lblGameTypeDomNumberOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeDomNumberOfLives.Name = "lblGameTypeDomNumberOfLives"
        Me.lblGameTypeDomNumberOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeDomNumberOfLives.TabIndex = 34
        Me.lblGameTypeDomNumberOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeDomTimeLimit
        '
        Me.lblGameTypeDomTimeLimit.AutoSize = True
        Me.lblGameTypeDomTimeLimit.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeDomTimeLimit.Name = "lblGameTypeDomTimeLimit"
        Me.lblGameTypeDomTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeDomTimeLimit.TabIndex = 39
        Me.lblGameTypeDomTimeLimit.Text = "Time Limit:"
        '
        'lblGameTypeDomRoundLimit
        '
        Me.lblGameTypeDomRoundLimit.AutoSize = True
        Me.lblGameTypeDomRoundLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeDomRoundLimit.Name = "lblGameTypeDomRoundLimit"
        Me.lblGameTypeDomRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeDomRoundLimit.TabIndex = 37
        Me.lblGameTypeDomRoundLimit.Text = "Round Limit:"
        '
        'txtGameTypeDomRoundLimit
        '
        Me.txtGameTypeDomRoundLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeDomRoundLimit.Name = "txtGameTypeDomRoundLimit"
        Me.txtGameTypeDomRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDomRoundLimit.TabIndex = 31
        Me.txtGameTypeDomRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeDomGlobalBattleChatterProbability
        '
        Me.txtGameTypeDomGlobalBattleChatterProbability.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeDomGlobalBattleChatterProbability.Name = "txtGameTypeDomGlobalBattleChatterProbability"
        Me.txtGameTypeDomGlobalBattleChatterProbability.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDomGlobalBattleChatterProbability.TabIndex = 29
        Me.txtGameTypeDomGlobalBattleChatterProbability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeDomPlayerRespawnDelay
        '
        Me.txtGameTypeDomPlayerRespawnDelay.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeDomPlayerRespawnDelay.Name = "txtGameTypeDomPlayerRespawnDelay"
        Me.txtGameTypeDomPlayerRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDomPlayerRespawnDelay.TabIndex = 30
        Me.txtGameTypeDomPlayerRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDomScoreLimit
        '
        Me.lblGameTypeDomScoreLimit.AutoSize = True
        Me.lblGameTypeDomScoreLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeDomScoreLimit.Name = "lblGameTypeDomScoreLimit"
        Me.lblGameTypeDomScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeDomScoreLimit.TabIndex = 38
        Me.lblGameTypeDomScoreLimit.Text = "Score Limit:"
        '
        'gbGameTypeKoth
        '
        Me.gbGameTypeKoth.Controls.Add(Me.lblGameTypeKothWaveRespawnDelay)
        Me.gbGameTypeKoth.Controls.Add(Me.txtGameTypeKothNumberOfLives)
        Me.gbGameTypeKoth.Controls.Add(Me.cmdGameTypeKothGet)
        Me.gbGameTypeKoth.Controls.Add(Me.txtGameTypeKothWaveRespawnDelay)
        Me.gbGameTypeKoth.Controls.Add(Me.lblGameTypeKothScoreLimit)
        Me.gbGameTypeKoth.Controls.Add(Me.lblGameTypeKothPlayerRespawnDelay)
        Me.gbGameTypeKoth.Controls.Add(Me.txtGameTypeKothPlayerRespawnDelay)
        Me.gbGameTypeKoth.Controls.Add(Me.txtGameTypeKothTimeLimit)
        Me.gbGameTypeKoth.Controls.Add(Me.txtGameTypeKothGlobalBattleChatterProbability)
        Me.gbGameTypeKoth.Controls.Add(Me.lblGameTypeKothGlobalBattleChatterProbability)
        Me.gbGameTypeKoth.Controls.Add(Me.txtGameTypeKothRoundLimit)
        Me.gbGameTypeKoth.Controls.Add(Me.txtGameTypeKothScoreLimit)
        Me.gbGameTypeKoth.Controls.Add(Me.lblGameTypeKothRoundLimit)
        Me.gbGameTypeKoth.Controls.Add(Me.lblGameTypeKothNumberOfLives)
        Me.gbGameTypeKoth.Controls.Add(Me.lblGameTypeKothTimeLimit)
        Me.gbGameTypeKoth.Location = New System.Drawing.Point(360, 6)
        Me.gbGameTypeKoth.Name = "gbGameTypeKoth"
        Me.gbGameTypeKoth.Size = New System.Drawing.Size(171, 248)
        Me.gbGameTypeKoth.TabIndex = 59
        Me.gbGameTypeKoth.TabStop = False
        Me.gbGameTypeKoth.Text = "KOTH"
        '
        'lblGameTypeKothWaveRespawnDelay
        '
        Me.lblGameTypeKothWaveRespawnDelay.AutoSize = True
        Me.lblGameTypeKothWaveRespawnDelay.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeKothWaveRespawnDelay.Name = "lblGameTypeKothWaveRespawnDelay"
        Me.lblGameTypeKothWaveRespawnDelay.Size = New System.Drawing.Size(117, 13)
        Me.lblGameTypeKothWaveRespawnDelay.TabIndex = 73
        Me.lblGameTypeKothWaveRespawnDelay.Text = "Wave Respawn Delay:"
        '
        'txtGameTypeKothNumberOfLives
        '
        Me.txtGameTypeKothNumberOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeKothNumberOfLives.Name = "txtGameTypeKothNumberOfLives"
        Me.txtGameTypeKothNumberOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeKothNumberOfLives.TabIndex = 60
        Me.txtGameTypeKothNumberOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdGameTypeKothGet
        '
        Me.cmdGameTypeKothGet.Image = My.Resources.Resources.down
        Me.cmdGameTypeKothGet.Location = New System.Drawing.Point(6, 202)
        Me.cmdGameTypeKothGet.Name = "cmdGameTypeKothGet"
        Me.cmdGameTypeKothGet.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTypeKothGet.TabIndex = 59
        Me.cmdGameTypeKothGet.UseVisualStyleBackColor = True
        '
        'txtGameTypeKothWaveRespawnDelay
        '
        Me.txtGameTypeKothWaveRespawnDelay.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeKothWaveRespawnDelay.Name = "txtGameTypeKothWaveRespawnDelay"
        Me.txtGameTypeKothWaveRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeKothWaveRespawnDelay.TabIndex = 72
        Me.txtGameTypeKothWaveRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeKothScoreLimit
        '
        Me.lblGameTypeKothScoreLimit.AutoSize = True
        Me.lblGameTypeKothScoreLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeKothScoreLimit.Name = "lblGameTypeKothScoreLimit"
        Me.lblGameTypeKothScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeKothScoreLimit.TabIndex = 70
        Me.lblGameTypeKothScoreLimit.Text = "Score Limit:"
        '
        'lblGameTypeKothPlayerRespawnDelay
        '
        Me.lblGameTypeKothPlayerRespawnDelay.AutoSize = True
        Me.lblGameTypeKothPlayerRespawnDelay.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeKothPlayerRespawnDelay.Name = "lblGameTypeKothPlayerRespawnDelay"
        Me.lblGameTypeKothPlayerRespawnDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblGameTypeKothPlayerRespawnDelay.TabIndex = 68
        Me.lblGameTypeKothPlayerRespawnDelay.Text = "Respawn Delay:"
        '
        'txtGameTypeKothPlayerRespawnDelay
        '
        Me.txtGameTypeKothPlayerRespawnDelay.AcceptsReturn = True
        Me.txtGameTypeKothPlayerRespawnDelay.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeKothPlayerRespawnDelay.Name = "txtGameTypeKothPlayerRespawnDelay"
        Me.txtGameTypeKothPlayerRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeKothPlayerRespawnDelay.TabIndex = 62
        Me.txtGameTypeKothPlayerRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeKothTimeLimit
        '
        Me.txtGameTypeKothTimeLimit.AcceptsReturn = True
        Me.txtGameTypeKothTimeLimit.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeKothTimeLimit.Name = "txtGameTypeKothTimeLimit"
        Me.txtGameTypeKothTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeKothTimeLimit.TabIndex = 65
        Me.txtGameTypeKothTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeKothGlobalBattleChatterProbability
        '
        Me.txtGameTypeKothGlobalBattleChatterProbability.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeKothGlobalBattleChatterProbability.Name = "txtGameTypeKothGlobalBattleChatterProbability"
        Me.txtGameTypeKothGlobalBattleChatterProbability.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeKothGlobalBattleChatterProbability.TabIndex = 61
        Me.txtGameTypeKothGlobalBattleChatterProbability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeKothGlobalBattleChatterProbability
        '
        Me.lblGameTypeKothGlobalBattleChatterProbability.AutoSize = True
        Me.lblGameTypeKothGlobalBattleChatterProbability.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeKothGlobalBattleChatterProbability.Name = "lblGameTypeKothGlobalBattleChatterProbability"
        Me.lblGameTypeKothGlobalBattleChatterProbability.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeKothGlobalBattleChatterProbability.TabIndex = 67
        Me.lblGameTypeKothGlobalBattleChatterProbability.Text = "Battle Chatter:"
        '
        'txtGameTypeKothRoundLimit
        '
        Me.txtGameTypeKothRoundLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeKothRoundLimit.Name = "txtGameTypeKothRoundLimit"
        Me.txtGameTypeKothRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeKothRoundLimit.TabIndex = 63
        Me.txtGameTypeKothRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeKothScoreLimit
        '
        Me.txtGameTypeKothScoreLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeKothScoreLimit.Name = "txtGameTypeKothScoreLimit"
        Me.txtGameTypeKothScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeKothScoreLimit.TabIndex = 64
        Me.txtGameTypeKothScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeKothRoundLimit
        '
        Me.lblGameTypeKothRoundLimit.AutoSize = True
        Me.lblGameTypeKothRoundLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeKothRoundLimit.Name = "lblGameTypeKothRoundLimit"
        Me.lblGameTypeKothRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeKothRoundLimit.TabIndex = 69
        Me.lblGameTypeKothRoundLimit.Text = "Round Limit:"
        '
        'lblGameTypeKothNumberOfLives
        '
        Me.lblGameTypeKothNumberOfLives.AutoSize = True
        Me.lblGameTypeKothNumberOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeKothNumberOfLives.Name = "lblGameTypeKothNumberOfLives"
        Me.lblGameTypeKothNumberOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeKothNumberOfLives.TabIndex = 66
        Me.lblGameTypeKothNumberOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeKothTimeLimit
        '
        Me.lblGameTypeKothTimeLimit.AutoSize = True
        Me.lblGameTypeKothTimeLimit.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeKothTimeLimit.Name = "lblGameTypeKothTimeLimit"
        Me.lblGameTypeKothTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeKothTimeLimit.TabIndex = 71
        Me.lblGameTypeKothTimeLimit.Text = "Time Limit:"
        '
        'tpGameTypeB
        '
        Me.tpGameTypeB.Controls.Add(Me.gbGameTypeSab)
        Me.tpGameTypeB.Controls.Add(Me.gbGameTypeCtf)
        Me.tpGameTypeB.Controls.Add(Me.gbGameTypeSd)
        Me.tpGameTypeB.Location = New System.Drawing.Point(4, 22)
        Me.tpGameTypeB.Name = "tpGameTypeB"
        Me.tpGameTypeB.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGameTypeB.Size = New System.Drawing.Size(537, 541)
        Me.tpGameTypeB.TabIndex = 1
        Me.tpGameTypeB.Text = "Game Type B"
        Me.tpGameTypeB.UseVisualStyleBackColor = True
        '
        'gbGameTypeSab
        '
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabDefuseTime)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabBombTimer)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabPlantTime)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabHotPotato)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabRoundSwitch)
        Me.gbGameTypeSab.Controls.Add(Me.cmbGameTypeSabHotPotato)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabDefuseTime)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabBombTimer)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabRoundSwitch)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabPlantTime)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabWaveRespawnDelay)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabNumberOfLives)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabWaveRespawnDelay)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabScoreLimit)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabPlayerRespawnDelay)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabPlayerRespawnDelay)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabTimeLimit)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabGlobalBattleChatterProbability)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabGlobalBattleChatterProbability)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabRoundLimit)
        Me.gbGameTypeSab.Controls.Add(Me.txtGameTypeSabScoreLimit)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabRoundLimit)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabNumberOfLives)
        Me.gbGameTypeSab.Controls.Add(Me.lblGameTypeSabTimeLimit)
        Me.gbGameTypeSab.Controls.Add(Me.cmdGameTpyeGetSab)
        Me.gbGameTypeSab.Location = New System.Drawing.Point(360, 6)
        Me.gbGameTypeSab.Name = "gbGameTypeSab"
        Me.gbGameTypeSab.Size = New System.Drawing.Size(171, 378)
        Me.gbGameTypeSab.TabIndex = 60
        Me.gbGameTypeSab.TabStop = False
        Me.gbGameTypeSab.Text = "SAB"
        '
        'lblGameTypeSabDefuseTime
        '
        Me.lblGameTypeSabDefuseTime.AutoSize = True
        Me.lblGameTypeSabDefuseTime.Location = New System.Drawing.Point(49, 309)
        Me.lblGameTypeSabDefuseTime.Name = "lblGameTypeSabDefuseTime"
        Me.lblGameTypeSabDefuseTime.Size = New System.Drawing.Size(70, 13)
        Me.lblGameTypeSabDefuseTime.TabIndex = 111
        Me.lblGameTypeSabDefuseTime.Text = "Defuse Time:"
        '
        'lblGameTypeSabBombTimer
        '
        Me.lblGameTypeSabBombTimer.AutoSize = True
        Me.lblGameTypeSabBombTimer.Location = New System.Drawing.Point(49, 283)
        Me.lblGameTypeSabBombTimer.Name = "lblGameTypeSabBombTimer"
        Me.lblGameTypeSabBombTimer.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeSabBombTimer.TabIndex = 110
        Me.lblGameTypeSabBombTimer.Text = "Bomb Timer:"
        '
        'lblGameTypeSabPlantTime
        '
        Me.lblGameTypeSabPlantTime.AutoSize = True
        Me.lblGameTypeSabPlantTime.Location = New System.Drawing.Point(49, 257)
        Me.lblGameTypeSabPlantTime.Name = "lblGameTypeSabPlantTime"
        Me.lblGameTypeSabPlantTime.Size = New System.Drawing.Size(60, 13)
        Me.lblGameTypeSabPlantTime.TabIndex = 109
        Me.lblGameTypeSabPlantTime.Text = "Plant Time:"
        '
        'lblGameTypeSabHotPotato
        '
        Me.lblGameTypeSabHotPotato.AutoSize = True
        Me.lblGameTypeSabHotPotato.Location = New System.Drawing.Point(57, 230)
        Me.lblGameTypeSabHotPotato.Name = "lblGameTypeSabHotPotato"
        Me.lblGameTypeSabHotPotato.Size = New System.Drawing.Size(61, 13)
        Me.lblGameTypeSabHotPotato.TabIndex = 108
        Me.lblGameTypeSabHotPotato.Text = "Hot Potato:"
        '
        'lblGameTypeSabRoundSwitch
        '
        Me.lblGameTypeSabRoundSwitch.AutoSize = True
        Me.lblGameTypeSabRoundSwitch.Location = New System.Drawing.Point(49, 204)
        Me.lblGameTypeSabRoundSwitch.Name = "lblGameTypeSabRoundSwitch"
        Me.lblGameTypeSabRoundSwitch.Size = New System.Drawing.Size(77, 13)
        Me.lblGameTypeSabRoundSwitch.TabIndex = 107
        Me.lblGameTypeSabRoundSwitch.Text = "Round Switch:"
        '
        'cmbGameTypeSabHotPotato
        '
        Me.cmbGameTypeSabHotPotato.AccessibleDescription = ""
        Me.cmbGameTypeSabHotPotato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGameTypeSabHotPotato.FormattingEnabled = True
        Me.cmbGameTypeSabHotPotato.Items.AddRange(New Object() {"0", "1"})
        Me.cmbGameTypeSabHotPotato.Location = New System.Drawing.Point(6, 227)
        Me.cmbGameTypeSabHotPotato.MaxDropDownItems = 15
        Me.cmbGameTypeSabHotPotato.Name = "cmbGameTypeSabHotPotato"
        Me.cmbGameTypeSabHotPotato.Size = New System.Drawing.Size(45, 21)
        Me.cmbGameTypeSabHotPotato.TabIndex = 106
        '
        'txtGameTypeSabDefuseTime
        '
        Me.txtGameTypeSabDefuseTime.Location = New System.Drawing.Point(6, 306)
        Me.txtGameTypeSabDefuseTime.Name = "txtGameTypeSabDefuseTime"
        Me.txtGameTypeSabDefuseTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabDefuseTime.TabIndex = 105
        Me.txtGameTypeSabDefuseTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSabBombTimer
        '
        Me.txtGameTypeSabBombTimer.AcceptsReturn = True
        Me.txtGameTypeSabBombTimer.Location = New System.Drawing.Point(6, 280)
        Me.txtGameTypeSabBombTimer.Name = "txtGameTypeSabBombTimer"
        Me.txtGameTypeSabBombTimer.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabBombTimer.TabIndex = 104
        Me.txtGameTypeSabBombTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSabRoundSwitch
        '
        Me.txtGameTypeSabRoundSwitch.Location = New System.Drawing.Point(6, 201)
        Me.txtGameTypeSabRoundSwitch.Name = "txtGameTypeSabRoundSwitch"
        Me.txtGameTypeSabRoundSwitch.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabRoundSwitch.TabIndex = 102
        Me.txtGameTypeSabRoundSwitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSabPlantTime
        '
        Me.txtGameTypeSabPlantTime.Location = New System.Drawing.Point(6, 254)
        Me.txtGameTypeSabPlantTime.Name = "txtGameTypeSabPlantTime"
        Me.txtGameTypeSabPlantTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabPlantTime.TabIndex = 103
        Me.txtGameTypeSabPlantTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSabWaveRespawnDelay
        '
        Me.lblGameTypeSabWaveRespawnDelay.AutoSize = True
        Me.lblGameTypeSabWaveRespawnDelay.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeSabWaveRespawnDelay.Name = "lblGameTypeSabWaveRespawnDelay"
        Me.lblGameTypeSabWaveRespawnDelay.Size = New System.Drawing.Size(117, 13)
        Me.lblGameTypeSabWaveRespawnDelay.TabIndex = 101
        Me.lblGameTypeSabWaveRespawnDelay.Text = "Wave Respawn Delay:"
        '
        'txtGameTypeSabNumberOfLives
        '
        Me.txtGameTypeSabNumberOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeSabNumberOfLives.Name = "txtGameTypeSabNumberOfLives"
        Me.txtGameTypeSabNumberOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabNumberOfLives.TabIndex = 88
        Me.txtGameTypeSabNumberOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSabWaveRespawnDelay
        '
        Me.txtGameTypeSabWaveRespawnDelay.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeSabWaveRespawnDelay.Name = "txtGameTypeSabWaveRespawnDelay"
        Me.txtGameTypeSabWaveRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabWaveRespawnDelay.TabIndex = 100
        Me.txtGameTypeSabWaveRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSabScoreLimit
        '
        Me.lblGameTypeSabScoreLimit.AutoSize = True
        Me.lblGameTypeSabScoreLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeSabScoreLimit.Name = "lblGameTypeSabScoreLimit"
        Me.lblGameTypeSabScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeSabScoreLimit.TabIndex = 98
        Me.lblGameTypeSabScoreLimit.Text = "Score Limit:"
        '
        'lblGameTypeSabPlayerRespawnDelay
        '
        Me.lblGameTypeSabPlayerRespawnDelay.AutoSize = True
        Me.lblGameTypeSabPlayerRespawnDelay.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeSabPlayerRespawnDelay.Name = "lblGameTypeSabPlayerRespawnDelay"
        Me.lblGameTypeSabPlayerRespawnDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblGameTypeSabPlayerRespawnDelay.TabIndex = 96
        Me.lblGameTypeSabPlayerRespawnDelay.Text = "Respawn Delay:"
        '
        'txtGameTypeSabPlayerRespawnDelay
        '
        Me.txtGameTypeSabPlayerRespawnDelay.AcceptsReturn = True
        Me.txtGameTypeSabPlayerRespawnDelay.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeSabPlayerRespawnDelay.Name = "txtGameTypeSabPlayerRespawnDelay"
        Me.txtGameTypeSabPlayerRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabPlayerRespawnDelay.TabIndex = 90
        Me.txtGameTypeSabPlayerRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSabTimeLimit
        '
        Me.txtGameTypeSabTimeLimit.AcceptsReturn = True
        Me.txtGameTypeSabTimeLimit.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeSabTimeLimit.Name = "txtGameTypeSabTimeLimit"
        Me.txtGameTypeSabTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabTimeLimit.TabIndex = 93
        Me.txtGameTypeSabTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSabGlobalBattleChatterProbability
        '
        Me.txtGameTypeSabGlobalBattleChatterProbability.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeSabGlobalBattleChatterProbability.Name = "txtGameTypeSabGlobalBattleChatterProbability"
        Me.txtGameTypeSabGlobalBattleChatterProbability.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabGlobalBattleChatterProbability.TabIndex = 89
        Me.txtGameTypeSabGlobalBattleChatterProbability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSabGlobalBattleChatterProbability
        '
        Me.lblGameTypeSabGlobalBattleChatterProbability.AutoSize = True
        Me.lblGameTypeSabGlobalBattleChatterProbability.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeSabGlobalBattleChatterProbability.Name = "lblGameTypeSabGlobalBattleChatterProbability"
        Me.lblGameTypeSabGlobalBattleChatterProbability.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeSabGlobalBattleChatterProbability.TabIndex = 95
        Me.lblGameTypeSabGlobalBattleChatterProbability.Text = "Battle Chatter:"
        '
        'txtGameTypeSabRoundLimit
        '
        Me.txtGameTypeSabRoundLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeSabRoundLimit.Name = "txtGameTypeSabRoundLimit"
        Me.txtGameTypeSabRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabRoundLimit.TabIndex = 91
        Me.txtGameTypeSabRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeSabScoreLimit
        '
        Me.txtGameTypeSabScoreLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeSabScoreLimit.Name = "txtGameTypeSabScoreLimit"
        Me.txtGameTypeSabScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeSabScoreLimit.TabIndex = 92
        Me.txtGameTypeSabScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeSabRoundLimit
        '
        Me.lblGameTypeSabRoundLimit.AutoSize = True
        Me.lblGameTypeSabRoundLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeSabRoundLimit.Name = "lblGameTypeSabRoundLimit"
        Me.lblGameTypeSabRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeSabRoundLimit.TabIndex = 97
        Me.lblGameTypeSabRoundLimit.Text = "Round Limit:"
        '
        'lblGameTypeSabNumberOfLives
        '
        Me.lblGameTypeSabNumberOfLives.AutoSize = True
        Me.lblGameTypeSabNumberOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeSabNumberOfLives.Name = "lblGameTypeSabNumberOfLives"
        Me.lblGameTypeSabNumberOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeSabNumberOfLives.TabIndex = 94
        Me.lblGameTypeSabNumberOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeSabTimeLimit
        '
        Me.lblGameTypeSabTimeLimit.AutoSize = True
        Me.lblGameTypeSabTimeLimit.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeSabTimeLimit.Name = "lblGameTypeSabTimeLimit"
        Me.lblGameTypeSabTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeSabTimeLimit.TabIndex = 99
        Me.lblGameTypeSabTimeLimit.Text = "Time Limit:"
        '
        'cmdGameTpyeGetSab
        '
        Me.cmdGameTpyeGetSab.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetSab.Location = New System.Drawing.Point(6, 332)
        Me.cmdGameTpyeGetSab.Name = "cmdGameTpyeGetSab"
        Me.cmdGameTpyeGetSab.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetSab.TabIndex = 60
        Me.cmdGameTpyeGetSab.UseVisualStyleBackColor = True
        '
        'gbGameTypeCtf
        '
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfTouchReturn)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfIdleFlagReturnTime)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfFlagRespawnTime)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfEnemyCarrier)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfRoundSwitch)
        Me.gbGameTypeCtf.Controls.Add(Me.cmbGameTypeCtfEnemyCarrier)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfTouchReturn)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfIdleFlagReturnTime)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfRoundSwitch)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfFlagRespawnTime)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfWaveRespawnDelay)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfNumberOfLives)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfWaveRespawnDelay)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfScoreLimit)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfPlayerRespawnDelay)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfPlayerRespawnDelay)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfTimeLimit)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfGlobalBattleChatterProbability)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfGlobalBattleChatterProbability)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfRoundLimit)
        Me.gbGameTypeCtf.Controls.Add(Me.txtGameTypeCtfScoreLimit)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfRoundLimit)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfNumberOfLives)
        Me.gbGameTypeCtf.Controls.Add(Me.lblGameTypeCtfTimeLimit)
        Me.gbGameTypeCtf.Controls.Add(Me.cmdGameTpyeGetCtf)
        Me.gbGameTypeCtf.Location = New System.Drawing.Point(183, 6)
        Me.gbGameTypeCtf.Name = "gbGameTypeCtf"
        Me.gbGameTypeCtf.Size = New System.Drawing.Size(171, 378)
        Me.gbGameTypeCtf.TabIndex = 62
        Me.gbGameTypeCtf.TabStop = False
        Me.gbGameTypeCtf.Text = "CTF"
        '
        'lblGameTypeCtfTouchReturn
        '
        Me.lblGameTypeCtfTouchReturn.AutoSize = True
        Me.lblGameTypeCtfTouchReturn.Location = New System.Drawing.Point(49, 309)
        Me.lblGameTypeCtfTouchReturn.Name = "lblGameTypeCtfTouchReturn"
        Me.lblGameTypeCtfTouchReturn.Size = New System.Drawing.Size(76, 13)
        Me.lblGameTypeCtfTouchReturn.TabIndex = 125
        Me.lblGameTypeCtfTouchReturn.Text = "Touch Return:"
        '
        'lblGameTypeCtfIdleFlagReturnTime
        '
        Me.lblGameTypeCtfIdleFlagReturnTime.AutoSize = True
        Me.lblGameTypeCtfIdleFlagReturnTime.Location = New System.Drawing.Point(49, 283)
        Me.lblGameTypeCtfIdleFlagReturnTime.Name = "lblGameTypeCtfIdleFlagReturnTime"
        Me.lblGameTypeCtfIdleFlagReturnTime.Size = New System.Drawing.Size(111, 13)
        Me.lblGameTypeCtfIdleFlagReturnTime.TabIndex = 124
        Me.lblGameTypeCtfIdleFlagReturnTime.Text = "Idle Flag Return Time:"
        '
        'lblGameTypeCtfFlagRespawnTime
        '
        Me.lblGameTypeCtfFlagRespawnTime.AutoSize = True
        Me.lblGameTypeCtfFlagRespawnTime.Location = New System.Drawing.Point(49, 257)
        Me.lblGameTypeCtfFlagRespawnTime.Name = "lblGameTypeCtfFlagRespawnTime"
        Me.lblGameTypeCtfFlagRespawnTime.Size = New System.Drawing.Size(104, 13)
        Me.lblGameTypeCtfFlagRespawnTime.TabIndex = 123
        Me.lblGameTypeCtfFlagRespawnTime.Text = "Flag Respawn Time:"
        '
        'lblGameTypeCtfEnemyCarrier
        '
        Me.lblGameTypeCtfEnemyCarrier.AutoSize = True
        Me.lblGameTypeCtfEnemyCarrier.Location = New System.Drawing.Point(57, 230)
        Me.lblGameTypeCtfEnemyCarrier.Name = "lblGameTypeCtfEnemyCarrier"
        Me.lblGameTypeCtfEnemyCarrier.Size = New System.Drawing.Size(75, 13)
        Me.lblGameTypeCtfEnemyCarrier.TabIndex = 122
        Me.lblGameTypeCtfEnemyCarrier.Text = "Enemy Carrier:"
        '
        'lblGameTypeCtfRoundSwitch
        '
        Me.lblGameTypeCtfRoundSwitch.AutoSize = True
        Me.lblGameTypeCtfRoundSwitch.Location = New System.Drawing.Point(49, 204)
        Me.lblGameTypeCtfRoundSwitch.Name = "lblGameTypeCtfRoundSwitch"
        Me.lblGameTypeCtfRoundSwitch.Size = New System.Drawing.Size(77, 13)
        Me.lblGameTypeCtfRoundSwitch.TabIndex = 121
        Me.lblGameTypeCtfRoundSwitch.Text = "Round Switch:"
        '
        'cmbGameTypeCtfEnemyCarrier
        '
        Me.cmbGameTypeCtfEnemyCarrier.AccessibleDescription = ""
        Me.cmbGameTypeCtfEnemyCarrier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGameTypeCtfEnemyCarrier.FormattingEnabled = True
        Me.cmbGameTypeCtfEnemyCarrier.Items.AddRange(New Object() {"0", "1"})
        Me.cmbGameTypeCtfEnemyCarrier.Location = New System.Drawing.Point(6, 227)
        Me.cmbGameTypeCtfEnemyCarrier.MaxDropDownItems = 15
        Me.cmbGameTypeCtfEnemyCarrier.Name = "cmbGameTypeCtfEnemyCarrier"
        Me.cmbGameTypeCtfEnemyCarrier.Size = New System.Drawing.Size(45, 21)
        Me.cmbGameTypeCtfEnemyCarrier.TabIndex = 120
        '
        'txtGameTypeCtfTouchReturn
        '
        Me.txtGameTypeCtfTouchReturn.Location = New System.Drawing.Point(6, 306)
        Me.txtGameTypeCtfTouchReturn.Name = "txtGameTypeCtfTouchReturn"
        Me.txtGameTypeCtfTouchReturn.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfTouchReturn.TabIndex = 119
        Me.txtGameTypeCtfTouchReturn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeCtfIdleFlagReturnTime
        '
        Me.txtGameTypeCtfIdleFlagReturnTime.AcceptsReturn = True
        Me.txtGameTypeCtfIdleFlagReturnTime.Location = New System.Drawing.Point(6, 280)
        Me.txtGameTypeCtfIdleFlagReturnTime.Name = "txtGameTypeCtfIdleFlagReturnTime"
        Me.txtGameTypeCtfIdleFlagReturnTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfIdleFlagReturnTime.TabIndex = 118
        Me.txtGameTypeCtfIdleFlagReturnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeCtfRoundSwitch
        '
        Me.txtGameTypeCtfRoundSwitch.Location = New System.Drawing.Point(6, 201)
        Me.txtGameTypeCtfRoundSwitch.Name = "txtGameTypeCtfRoundSwitch"
        Me.txtGameTypeCtfRoundSwitch.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfRoundSwitch.TabIndex = 116
        Me.txtGameTypeCtfRoundSwitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeCtfFlagRespawnTime
        '
        Me.txtGameTypeCtfFlagRespawnTime.Location = New System.Drawing.Point(6, 254)
        Me.txtGameTypeCtfFlagRespawnTime.Name = "txtGameTypeCtfFlagRespawnTime"
        Me.txtGameTypeCtfFlagRespawnTime.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfFlagRespawnTime.TabIndex = 117
        Me.txtGameTypeCtfFlagRespawnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeCtfWaveRespawnDelay
        '
        Me.lblGameTypeCtfWaveRespawnDelay.AutoSize = True
        Me.lblGameTypeCtfWaveRespawnDelay.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeCtfWaveRespawnDelay.Name = "lblGameTypeCtfWaveRespawnDelay"
        Me.lblGameTypeCtfWaveRespawnDelay.Size = New System.Drawing.Size(117, 13)
        Me.lblGameTypeCtfWaveRespawnDelay.TabIndex = 115
        Me.lblGameTypeCtfWaveRespawnDelay.Text = "Wave Respawn Delay:"
        '
        'txtGameTypeCtfNumberOfLives
        '
        Me.txtGameTypeCtfNumberOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeCtfNumberOfLives.Name = "txtGameTypeCtfNumberOfLives"
        Me.txtGameTypeCtfNumberOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfNumberOfLives.TabIndex = 102
        Me.txtGameTypeCtfNumberOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeCtfWaveRespawnDelay
        '
        Me.txtGameTypeCtfWaveRespawnDelay.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeCtfWaveRespawnDelay.Name = "txtGameTypeCtfWaveRespawnDelay"
        Me.txtGameTypeCtfWaveRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfWaveRespawnDelay.TabIndex = 114
        Me.txtGameTypeCtfWaveRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeCtfScoreLimit
        '
        Me.lblGameTypeCtfScoreLimit.AutoSize = True
        Me.lblGameTypeCtfScoreLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeCtfScoreLimit.Name = "lblGameTypeCtfScoreLimit"
        Me.lblGameTypeCtfScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeCtfScoreLimit.TabIndex = 112
        Me.lblGameTypeCtfScoreLimit.Text = "Score Limit:"
        '
        'lblGameTypeCtfPlayerRespawnDelay
        '
        Me.lblGameTypeCtfPlayerRespawnDelay.AutoSize = True
        Me.lblGameTypeCtfPlayerRespawnDelay.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeCtfPlayerRespawnDelay.Name = "lblGameTypeCtfPlayerRespawnDelay"
        Me.lblGameTypeCtfPlayerRespawnDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblGameTypeCtfPlayerRespawnDelay.TabIndex = 110
        Me.lblGameTypeCtfPlayerRespawnDelay.Text = "Respawn Delay:"
        '
        'txtGameTypeCtfPlayerRespawnDelay
        '
        Me.txtGameTypeCtfPlayerRespawnDelay.AcceptsReturn = True
        Me.txtGameTypeCtfPlayerRespawnDelay.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeCtfPlayerRespawnDelay.Name = "txtGameTypeCtfPlayerRespawnDelay"
        Me.txtGameTypeCtfPlayerRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfPlayerRespawnDelay.TabIndex = 104
        Me.txtGameTypeCtfPlayerRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeCtfTimeLimit
        '
        Me.txtGameTypeCtfTimeLimit.AcceptsReturn = True
        Me.txtGameTypeCtfTimeLimit.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeCtfTimeLimit.Name = "txtGameTypeCtfTimeLimit"
        Me.txtGameTypeCtfTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfTimeLimit.TabIndex = 107
        Me.txtGameTypeCtfTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeCtfGlobalBattleChatterProbability
        '
        Me.txtGameTypeCtfGlobalBattleChatterProbability.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeCtfGlobalBattleChatterProbability.Name = "txtGameTypeCtfGlobalBattleChatterProbability"
        Me.txtGameTypeCtfGlobalBattleChatterProbability.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfGlobalBattleChatterProbability.TabIndex = 103
        Me.txtGameTypeCtfGlobalBattleChatterProbability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeCtfGlobalBattleChatterProbability
        '
        Me.lblGameTypeCtfGlobalBattleChatterProbability.AutoSize = True
        Me.lblGameTypeCtfGlobalBattleChatterProbability.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeCtfGlobalBattleChatterProbability.Name = "lblGameTypeCtfGlobalBattleChatterProbability"
        Me.lblGameTypeCtfGlobalBattleChatterProbability.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeCtfGlobalBattleChatterProbability.TabIndex = 109
        Me.lblGameTypeCtfGlobalBattleChatterProbability.Text = "Battle Chatter:"
        '
        'txtGameTypeCtfRoundLimit
        '
        Me.txtGameTypeCtfRoundLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeCtfRoundLimit.Name = "txtGameTypeCtfRoundLimit"
        Me.txtGameTypeCtfRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfRoundLimit.TabIndex = 105
        Me.txtGameTypeCtfRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeCtfScoreLimit
        '
        Me.txtGameTypeCtfScoreLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeCtfScoreLimit.Name = "txtGameTypeCtfScoreLimit"
        Me.txtGameTypeCtfScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeCtfScoreLimit.TabIndex = 106
        Me.txtGameTypeCtfScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeCtfRoundLimit
        '
        Me.lblGameTypeCtfRoundLimit.AutoSize = True
        Me.lblGameTypeCtfRoundLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeCtfRoundLimit.Name = "lblGameTypeCtfRoundLimit"
        Me.lblGameTypeCtfRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeCtfRoundLimit.TabIndex = 111
        Me.lblGameTypeCtfRoundLimit.Text = "Round Limit:"
        '
        'lblGameTypeCtfNumberOfLives
        '
        Me.lblGameTypeCtfNumberOfLives.AutoSize = True
        Me.lblGameTypeCtfNumberOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeCtfNumberOfLives.Name = "lblGameTypeCtfNumberOfLives"
        Me.lblGameTypeCtfNumberOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeCtfNumberOfLives.TabIndex = 108
        Me.lblGameTypeCtfNumberOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeCtfTimeLimit
        '
        Me.lblGameTypeCtfTimeLimit.AutoSize = True
        Me.lblGameTypeCtfTimeLimit.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeCtfTimeLimit.Name = "lblGameTypeCtfTimeLimit"
        Me.lblGameTypeCtfTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeCtfTimeLimit.TabIndex = 113
        Me.lblGameTypeCtfTimeLimit.Text = "Time Limit:"
        '
        'cmdGameTpyeGetCtf
        '
        Me.cmdGameTpyeGetCtf.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetCtf.Location = New System.Drawing.Point(6, 332)
        Me.cmdGameTpyeGetCtf.Name = "cmdGameTpyeGetCtf"
        Me.cmdGameTpyeGetCtf.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetCtf.TabIndex = 61
        Me.cmdGameTpyeGetCtf.UseVisualStyleBackColor = True
        '
        'gbGameTypeSd
        '
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdDefuseTime)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdBombTimer)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdPlantTime)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdMultiBomb)
        Me.gbGameTypeSd.Controls.Add(Me.lblGameTypeSdRoundSwitch)
        Me.gbGameTypeSd.Controls.Add(Me.cmbGameTypeSdMultiBomb)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdDefuseTime)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdBombTimer)
        Me.gbGameTypeSd.Controls.Add(Me.txtGameTypeSdRoundSwitch)
    End Sub


End Class
