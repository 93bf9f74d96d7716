Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim FTPConnectionProperties1 As EnterpriseDT.Net.Ftp.Forms.FTPConnectionProperties = New EnterpriseDT.Net.Ftp.Forms.FTPConnectionProperties
        Me.tpLcmSettings.Size = New System.Drawing.Size(760, 595)
        Me.tpLcmSettings.TabIndex = 10
        Me.tpLcmSettings.Text = "LCM Settings"
        Me.tpLcmSettings.UseVisualStyleBackColor = True
        Me.gbLcmSettings.Controls.Add(Me.gbLcmSettingsChatOptions)
        Me.gbLcmSettings.Controls.Add(Me.gbLcmSettingsBindChecker)
        Me.gbLcmSettings.Controls.Add(Me.gbLcmSettingsOther)
        Me.gbLcmSettings.Controls.Add(Me.gbLcmSettingsLogReadFreq)
        Me.gbLcmSettings.Controls.Add(Me.gbLcmSettingsCwOptions)
        Me.gbLcmSettings.Controls.Add(Me.gbLcmSettingsGreeting)
        Me.gbLcmSettings.Controls.Add(Me.gbLcmSettingsBanTypes)
        Me.gbLcmSettings.Location = New System.Drawing.Point(0, 3)
        Me.gbLcmSettings.Name = "gbLcmSettings"
        Me.gbLcmSettings.Size = New System.Drawing.Size(760, 592)
        Me.gbLcmSettings.TabIndex = 0
        Me.gbLcmSettings.TabStop = False
        Me.gbLcmSettings.Text = "LCM Settings"
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsShowQuickChat)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsRemoveClanTag)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsShowJoinLeave)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsCheckConsoleChat)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsCheckChat)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsRemoveDupeChar)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsUseGood)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsExactMatxgGoodWords)
        Me.gbLcmSettingsChatOptions.Controls.Add(Me.chkLcmSettingsRemoveSpaces)
        Me.gbLcmSettingsChatOptions.Location = New System.Drawing.Point(217, 265)
        Me.gbLcmSettingsChatOptions.Name = "gbLcmSettingsChatOptions"
        Me.gbLcmSettingsChatOptions.Size = New System.Drawing.Size(242, 228)
        Me.gbLcmSettingsChatOptions.TabIndex = 115
        Me.gbLcmSettingsChatOptions.TabStop = False
        Me.gbLcmSettingsChatOptions.Text = "Chat Monitoring Options"
        Me.chkLcmSettingsShowQuickChat.AutoSize = True
        Me.chkLcmSettingsShowQuickChat.Location = New System.Drawing.Point(6, 203)
        Me.chkLcmSettingsShowQuickChat.Name = "chkLcmSettingsShowQuickChat"
        Me.chkLcmSettingsShowQuickChat.Size = New System.Drawing.Size(109, 17)
        Me.chkLcmSettingsShowQuickChat.TabIndex = 117
        Me.chkLcmSettingsShowQuickChat.Text = "Show Quick Chat"
        Me.chkLcmSettingsShowQuickChat.UseVisualStyleBackColor = True
        Me.chkLcmSettingsRemoveClanTag.AutoSize = True
        Me.chkLcmSettingsRemoveClanTag.Location = New System.Drawing.Point(6, 157)
        Me.chkLcmSettingsRemoveClanTag.Name = "chkLcmSettingsRemoveClanTag"
        Me.chkLcmSettingsRemoveClanTag.Size = New System.Drawing.Size(112, 17)
        Me.chkLcmSettingsRemoveClanTag.TabIndex = 116
        Me.chkLcmSettingsRemoveClanTag.Text = "Remove Clan Tag"
        Me.chkLcmSettingsRemoveClanTag.UseVisualStyleBackColor = True
        Me.chkLcmSettingsShowJoinLeave.AutoSize = True
        Me.chkLcmSettingsShowJoinLeave.Location = New System.Drawing.Point(6, 180)
        Me.chkLcmSettingsShowJoinLeave.Name = "chkLcmSettingsShowJoinLeave"
        Me.chkLcmSettingsShowJoinLeave.Size = New System.Drawing.Size(116, 17)
        Me.chkLcmSettingsShowJoinLeave.TabIndex = 116
        Me.chkLcmSettingsShowJoinLeave.Text = "Show Join / Leave"
        Me.chkLcmSettingsShowJoinLeave.UseVisualStyleBackColor = True
        Me.chkLcmSettingsCheckConsoleChat.AutoSize = True
        Me.chkLcmSettingsCheckConsoleChat.Location = New System.Drawing.Point(6, 134)
        Me.chkLcmSettingsCheckConsoleChat.Name = "chkLcmSettingsCheckConsoleChat"
        Me.chkLcmSettingsCheckConsoleChat.Size = New System.Drawing.Size(123, 17)
        Me.chkLcmSettingsCheckConsoleChat.TabIndex = 111
        Me.chkLcmSettingsCheckConsoleChat.Text = "Check Console Chat"
        Me.chkLcmSettingsCheckConsoleChat.UseVisualStyleBackColor = True
        Me.chkLcmSettingsCheckChat.AutoSize = True
        Me.chkLcmSettingsCheckChat.Location = New System.Drawing.Point(6, 19)
        Me.chkLcmSettingsCheckChat.Name = "chkLcmSettingsCheckChat"
        Me.chkLcmSettingsCheckChat.Size = New System.Drawing.Size(82, 17)
        Me.chkLcmSettingsCheckChat.TabIndex = 112
        Me.chkLcmSettingsCheckChat.Text = "Check Chat"
        Me.chkLcmSettingsCheckChat.UseVisualStyleBackColor = True
        Me.chkLcmSettingsRemoveDupeChar.AutoSize = True
        Me.chkLcmSettingsRemoveDupeChar.Location = New System.Drawing.Point(6, 111)
        Me.chkLcmSettingsRemoveDupeChar.Name = "chkLcmSettingsRemoveDupeChar"
        Me.chkLcmSettingsRemoveDupeChar.Size = New System.Drawing.Size(168, 17)
        Me.chkLcmSettingsRemoveDupeChar.TabIndex = 114
        Me.chkLcmSettingsRemoveDupeChar.Text = "Remove Duplicate Characters"
        Me.chkLcmSettingsRemoveDupeChar.UseVisualStyleBackColor = True
        Me.chkLcmSettingsUseGood.AutoSize = True
        Me.chkLcmSettingsUseGood.Location = New System.Drawing.Point(6, 42)
        Me.chkLcmSettingsUseGood.Name = "chkLcmSettingsUseGood"
        Me.chkLcmSettingsUseGood.Size = New System.Drawing.Size(122, 17)
        Me.chkLcmSettingsUseGood.TabIndex = 113
        Me.chkLcmSettingsUseGood.Text = "Use Good Word List"
        Me.chkLcmSettingsUseGood.UseVisualStyleBackColor = True
        Me.chkLcmSettingsExactMatxgGoodWords.AutoSize = True
        Me.chkLcmSettingsExactMatxgGoodWords.Location = New System.Drawing.Point(6, 65)
        Me.chkLcmSettingsExactMatxgGoodWords.Name = "chkLcmSettingsExactMatxgGoodWords"
        Me.chkLcmSettingsExactMatxgGoodWords.Size = New System.Drawing.Size(149, 17)
        Me.chkLcmSettingsExactMatxgGoodWords.TabIndex = 109
        Me.chkLcmSettingsExactMatxgGoodWords.Text = "Exact Match Good Words"
        Me.chkLcmSettingsExactMatxgGoodWords.UseVisualStyleBackColor = True
        Me.chkLcmSettingsRemoveSpaces.AutoSize = True
        Me.chkLcmSettingsRemoveSpaces.Location = New System.Drawing.Point(6, 88)
        Me.chkLcmSettingsRemoveSpaces.Name = "chkLcmSettingsRemoveSpaces"
        Me.chkLcmSettingsRemoveSpaces.Size = New System.Drawing.Size(105, 17)
        Me.chkLcmSettingsRemoveSpaces.TabIndex = 9
        Me.chkLcmSettingsRemoveSpaces.Text = "Remove Spaces"
        Me.chkLcmSettingsRemoveSpaces.UseVisualStyleBackColor = True
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.lblLcmBindCheckMins)
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.lblLcmBindCheckEvery)
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.cmbLcmBindCheckFreq)
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.rbLcmBindCheckerBan)
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.rbLcmBindCheckerKick)
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.rbLcmBindCheckerWarn)
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.rbLcmBindCheckerCheck)
        Me.gbLcmSettingsBindChecker.Controls.Add(Me.rbLcmBindCheckerOff)
        Me.gbLcmSettingsBindChecker.Location = New System.Drawing.Point(504, 265)
        Me.gbLcmSettingsBindChecker.Name = "gbLcmSettingsBindChecker"
        Me.gbLcmSettingsBindChecker.Size = New System.Drawing.Size(249, 93)
        Me.gbLcmSettingsBindChecker.TabIndex = 105
        Me.gbLcmSettingsBindChecker.TabStop = False
        Me.gbLcmSettingsBindChecker.Text = "Bind Checker"
        Me.lblLcmBindCheckMins.Location = New System.Drawing.Point(171, 64)
        Me.lblLcmBindCheckMins.Name = "lblLcmBindCheckMins"
        Me.lblLcmBindCheckMins.Size = New System.Drawing.Size(30, 18)
        Me.lblLcmBindCheckMins.TabIndex = 107
        Me.lblLcmBindCheckMins.Text = "Mins"
        Me.lblLcmBindCheckMins.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLcmBindCheckEvery.Location = New System.Drawing.Point(6, 65)
        Me.lblLcmBindCheckEvery.Name = "lblLcmBindCheckEvery"
        Me.lblLcmBindCheckEvery.Size = New System.Drawing.Size(108, 17)
        Me.lblLcmBindCheckEvery.TabIndex = 106
        Me.lblLcmBindCheckEvery.Text = "Check Every:"
        Me.lblLcmBindCheckEvery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmbLcmBindCheckFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLcmBindCheckFreq.FormattingEnabled = True
        Me.cmbLcmBindCheckFreq.Items.AddRange(New Object() {"5", "10", "15"})
        Me.cmbLcmBindCheckFreq.Location = New System.Drawing.Point(120, 64)
        Me.cmbLcmBindCheckFreq.Name = "cmbLcmBindCheckFreq"
        Me.cmbLcmBindCheckFreq.Size = New System.Drawing.Size(45, 21)
        Me.cmbLcmBindCheckFreq.TabIndex = 5
        Me.rbLcmBindCheckerBan.AutoSize = True
        Me.rbLcmBindCheckerBan.Location = New System.Drawing.Point(74, 42)
        Me.rbLcmBindCheckerBan.Name = "rbLcmBindCheckerBan"
        Me.rbLcmBindCheckerBan.Size = New System.Drawing.Size(44, 17)
        Me.rbLcmBindCheckerBan.TabIndex = 4
        Me.rbLcmBindCheckerBan.Text = "Ban"
        Me.rbLcmBindCheckerBan.UseVisualStyleBackColor = True
        Me.rbLcmBindCheckerKick.AutoSize = True
        Me.rbLcmBindCheckerKick.Location = New System.Drawing.Point(6, 41)
        Me.rbLcmBindCheckerKick.Name = "rbLcmBindCheckerKick"
        Me.rbLcmBindCheckerKick.Size = New System.Drawing.Size(46, 17)
        Me.rbLcmBindCheckerKick.TabIndex = 3
        Me.rbLcmBindCheckerKick.Text = "Kick"
        Me.rbLcmBindCheckerKick.UseVisualStyleBackColor = True
        Me.rbLcmBindCheckerWarn.AutoSize = True
        Me.rbLcmBindCheckerWarn.Location = New System.Drawing.Point(150, 18)
        Me.rbLcmBindCheckerWarn.Name = "rbLcmBindCheckerWarn"
        Me.rbLcmBindCheckerWarn.Size = New System.Drawing.Size(51, 17)
        Me.rbLcmBindCheckerWarn.TabIndex = 2
        Me.rbLcmBindCheckerWarn.Text = "Warn"
        Me.rbLcmBindCheckerWarn.UseVisualStyleBackColor = True
        Me.rbLcmBindCheckerCheck.AutoSize = True
        Me.rbLcmBindCheckerCheck.Location = New System.Drawing.Point(74, 19)
        Me.rbLcmBindCheckerCheck.Name = "rbLcmBindCheckerCheck"
        Me.rbLcmBindCheckerCheck.Size = New System.Drawing.Size(56, 17)
        Me.rbLcmBindCheckerCheck.TabIndex = 1
        Me.rbLcmBindCheckerCheck.Text = "Check"
        Me.rbLcmBindCheckerCheck.UseVisualStyleBackColor = True
        Me.rbLcmBindCheckerOff.AutoSize = True
        Me.rbLcmBindCheckerOff.Checked = True
        Me.rbLcmBindCheckerOff.Location = New System.Drawing.Point(6, 19)
        Me.rbLcmBindCheckerOff.Name = "rbLcmBindCheckerOff"
        Me.rbLcmBindCheckerOff.Size = New System.Drawing.Size(39, 17)
        Me.rbLcmBindCheckerOff.TabIndex = 0
        Me.rbLcmBindCheckerOff.TabStop = True
        Me.rbLcmBindCheckerOff.Text = "Off"
        Me.rbLcmBindCheckerOff.UseVisualStyleBackColor = True
        Me.gbLcmSettingsOther.Controls.Add(Me.chkLcmSettingsPbScreenshotMessage)
        Me.gbLcmSettingsOther.Controls.Add(Me.lblLcmSettingsArchiveDelimiter)
        Me.gbLcmSettingsOther.Controls.Add(Me.txtLcmSettingsArchiveDelim)
        Me.gbLcmSettingsOther.Controls.Add(Me.chkLcmSettingsArchiveChat)
        Me.gbLcmSettingsOther.Location = New System.Drawing.Point(472, 364)
        Me.gbLcmSettingsOther.Name = "gbLcmSettingsOther"
        Me.gbLcmSettingsOther.Size = New System.Drawing.Size(281, 92)
        Me.gbLcmSettingsOther.TabIndex = 104
        Me.gbLcmSettingsOther.TabStop = False
        Me.gbLcmSettingsOther.Text = "Other"
        Me.chkLcmSettingsPbScreenshotMessage.AutoSize = True
        Me.chkLcmSettingsPbScreenshotMessage.Location = New System.Drawing.Point(6, 68)
        Me.chkLcmSettingsPbScreenshotMessage.Name = "chkLcmSettingsPbScreenshotMessage"
        Me.chkLcmSettingsPbScreenshotMessage.Size = New System.Drawing.Size(148, 17)
        Me.chkLcmSettingsPbScreenshotMessage.TabIndex = 110
        Me.chkLcmSettingsPbScreenshotMessage.Text = "PB Screen Shot Message"
        Me.chkLcmSettingsPbScreenshotMessage.UseVisualStyleBackColor = True
        Me.lblLcmSettingsArchiveDelimiter.Location = New System.Drawing.Point(42, 43)
        Me.lblLcmSettingsArchiveDelimiter.Name = "lblLcmSettingsArchiveDelimiter"
        Me.lblLcmSettingsArchiveDelimiter.Size = New System.Drawing.Size(130, 17)
        Me.lblLcmSettingsArchiveDelimiter.TabIndex = 105
        Me.lblLcmSettingsArchiveDelimiter.Text = "Archive Delimiter:"
        Me.lblLcmSettingsArchiveDelimiter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLcmSettingsArchiveDelim.Location = New System.Drawing.Point(6, 42)
        Me.txtLcmSettingsArchiveDelim.MaxLength = 1
        Me.txtLcmSettingsArchiveDelim.Name = "txtLcmSettingsArchiveDelim"
        Me.txtLcmSettingsArchiveDelim.Size = New System.Drawing.Size(30, 20)
        Me.txtLcmSettingsArchiveDelim.TabIndex = 104
        Me.txtLcmSettingsArchiveDelim.Text = "|"
        Me.txtLcmSettingsArchiveDelim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkLcmSettingsArchiveChat.AutoSize = True
        Me.chkLcmSettingsArchiveChat.Location = New System.Drawing.Point(6, 19)
        Me.chkLcmSettingsArchiveChat.Name = "chkLcmSettingsArchiveChat"
        Me.chkLcmSettingsArchiveChat.Size = New System.Drawing.Size(87, 17)
        Me.chkLcmSettingsArchiveChat.TabIndex = 103
        Me.chkLcmSettingsArchiveChat.Text = "Archive Chat"
        Me.chkLcmSettingsArchiveChat.UseVisualStyleBackColor = True
        Me.gbLcmSettingsLogReadFreq.Controls.Add(Me.txtLcmSettingsLogReadFreq)
        Me.gbLcmSettingsLogReadFreq.Controls.Add(Me.lblLcmSettingsSeconds)
        Me.gbLcmSettingsLogReadFreq.Controls.Add(Me.tbLcmSettingsReadFreq)
        Me.gbLcmSettingsLogReadFreq.Location = New System.Drawing.Point(6, 114)
        Me.gbLcmSettingsLogReadFreq.Name = "gbLcmSettingsLogReadFreq"
        Me.gbLcmSettingsLogReadFreq.Size = New System.Drawing.Size(159, 85)
        Me.gbLcmSettingsLogReadFreq.TabIndex = 100
        Me.gbLcmSettingsLogReadFreq.TabStop = False
        Me.gbLcmSettingsLogReadFreq.Text = "Log Read Freq"
        Me.txtLcmSettingsLogReadFreq.Location = New System.Drawing.Point(46, 58)
        Me.txtLcmSettingsLogReadFreq.Name = "txtLcmSettingsLogReadFreq"
        Me.txtLcmSettingsLogReadFreq.ReadOnly = True
        Me.txtLcmSettingsLogReadFreq.Size = New System.Drawing.Size(23, 20)
        Me.txtLcmSettingsLogReadFreq.TabIndex = 82
        Me.txtLcmSettingsLogReadFreq.Text = "10"
        Me.txtLcmSettingsLogReadFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblLcmSettingsSeconds.AutoSize = True
        Me.lblLcmSettingsSeconds.Location = New System.Drawing.Point(75, 61)
        Me.lblLcmSettingsSeconds.Name = "lblLcmSettingsSeconds"
        Me.lblLcmSettingsSeconds.Size = New System.Drawing.Size(49, 13)
        Me.lblLcmSettingsSeconds.TabIndex = 83
        Me.lblLcmSettingsSeconds.Text = "Seconds"
        Me.tbLcmSettingsReadFreq.LargeChange = 1
        Me.tbLcmSettingsReadFreq.Location = New System.Drawing.Point(6, 19)
        Me.tbLcmSettingsReadFreq.Minimum = 1
        Me.tbLcmSettingsReadFreq.Name = "tbLcmSettingsReadFreq"
        Me.tbLcmSettingsReadFreq.Size = New System.Drawing.Size(149, 42)
        Me.tbLcmSettingsReadFreq.TabIndex = 81
        Me.tbLcmSettingsReadFreq.Value = 10
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.lblLcmSettingsKickReason)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.txtLcmSettingsKickReason)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.lblLcmSettingsWarningFinal)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.txtLcmSettingsWarningFinal)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.gbLcmSettingsCwKickType)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.cmbLcmSettingsKickAt)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.lblLcmSettingsKickAt)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.lblLcmSettingsWarning)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.cmbLcmSettingsWarnAt)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.lblLcmSettingsWarnAt)
        Me.gbLcmSettingsCwOptions.Controls.Add(Me.txtLcmSettingsWarning)
        Me.gbLcmSettingsCwOptions.Location = New System.Drawing.Point(217, 72)
        Me.gbLcmSettingsCwOptions.Name = "gbLcmSettingsCwOptions"
        Me.gbLcmSettingsCwOptions.Size = New System.Drawing.Size(536, 187)
        Me.gbLcmSettingsCwOptions.TabIndex = 9
        Me.gbLcmSettingsCwOptions.TabStop = False
        Me.gbLcmSettingsCwOptions.Text = "CW Options"
        Me.lblLcmSettingsKickReason.AutoSize = True
        Me.lblLcmSettingsKickReason.Location = New System.Drawing.Point(6, 94)
        Me.lblLcmSettingsKickReason.Name = "lblLcmSettingsKickReason"
        Me.lblLcmSettingsKickReason.Size = New System.Drawing.Size(71, 13)
        Me.lblLcmSettingsKickReason.TabIndex = 98
        Me.lblLcmSettingsKickReason.Text = "Kick Reason:"
        Me.txtLcmSettingsKickReason.AcceptsReturn = True
        Me.txtLcmSettingsKickReason.Location = New System.Drawing.Point(6, 110)
        Me.txtLcmSettingsKickReason.Name = "txtLcmSettingsKickReason"
        Me.txtLcmSettingsKickReason.Size = New System.Drawing.Size(524, 20)
        Me.txtLcmSettingsKickReason.TabIndex = 97
        Me.lblLcmSettingsWarningFinal.AutoSize = True
        Me.lblLcmSettingsWarningFinal.Location = New System.Drawing.Point(6, 55)
        Me.lblLcmSettingsWarningFinal.Name = "lblLcmSettingsWarningFinal"
        Me.lblLcmSettingsWarningFinal.Size = New System.Drawing.Size(75, 13)
        Me.lblLcmSettingsWarningFinal.TabIndex = 96
        Me.lblLcmSettingsWarningFinal.Text = "Final Warning:"
        Me.txtLcmSettingsWarningFinal.AcceptsReturn = True
        Me.txtLcmSettingsWarningFinal.Location = New System.Drawing.Point(6, 71)
        Me.txtLcmSettingsWarningFinal.Name = "txtLcmSettingsWarningFinal"
        Me.txtLcmSettingsWarningFinal.Size = New System.Drawing.Size(524, 20)
        Me.txtLcmSettingsWarningFinal.TabIndex = 95
        Me.gbLcmSettingsCwKickType.Controls.Add(Me.rbLcmSettingsCwKickTypeBan)
        Me.gbLcmSettingsCwKickType.Controls.Add(Me.rbLcmSettingsCwKickTypeTemp)
        Me.gbLcmSettingsCwKickType.Controls.Add(Me.rbLcmSettingsCwKickTypeKick)
        Me.gbLcmSettingsCwKickType.Location = New System.Drawing.Point(251, 136)
        Me.gbLcmSettingsCwKickType.Name = "gbLcmSettingsCwKickType"
        Me.gbLcmSettingsCwKickType.Size = New System.Drawing.Size(279, 43)
        Me.gbLcmSettingsCwKickType.TabIndex = 7
        Me.gbLcmSettingsCwKickType.TabStop = False
        Me.gbLcmSettingsCwKickType.Text = "Kick Type"
        Me.rbLcmSettingsCwKickTypeBan.AutoSize = True
        Me.rbLcmSettingsCwKickTypeBan.Location = New System.Drawing.Point(216, 20)
        Me.rbLcmSettingsCwKickTypeBan.Name = "rbLcmSettingsCwKickTypeBan"
        Me.rbLcmSettingsCwKickTypeBan.Size = New System.Drawing.Size(44, 17)
        Me.rbLcmSettingsCwKickTypeBan.TabIndex = 2
        Me.rbLcmSettingsCwKickTypeBan.TabStop = True
        Me.rbLcmSettingsCwKickTypeBan.Text = "Ban"
        Me.rbLcmSettingsCwKickTypeBan.UseVisualStyleBackColor = True
        Me.rbLcmSettingsCwKickTypeTemp.AutoSize = True
        Me.rbLcmSettingsCwKickTypeTemp.Location = New System.Drawing.Point(113, 19)
        Me.rbLcmSettingsCwKickTypeTemp.Name = "rbLcmSettingsCwKickTypeTemp"
        Me.rbLcmSettingsCwKickTypeTemp.Size = New System.Drawing.Size(74, 17)
        Me.rbLcmSettingsCwKickTypeTemp.TabIndex = 1
        Me.rbLcmSettingsCwKickTypeTemp.TabStop = True
        Me.rbLcmSettingsCwKickTypeTemp.Text = "Temp Ban"
        Me.rbLcmSettingsCwKickTypeTemp.UseVisualStyleBackColor = True
        Me.rbLcmSettingsCwKickTypeKick.AutoSize = True
        Me.rbLcmSettingsCwKickTypeKick.Location = New System.Drawing.Point(6, 19)
        Me.rbLcmSettingsCwKickTypeKick.Name = "rbLcmSettingsCwKickTypeKick"
        Me.rbLcmSettingsCwKickTypeKick.Size = New System.Drawing.Size(70, 17)
        Me.rbLcmSettingsCwKickTypeKick.TabIndex = 0
        Me.rbLcmSettingsCwKickTypeKick.TabStop = True
        Me.rbLcmSettingsCwKickTypeKick.Text = "Kick Only"
        Me.rbLcmSettingsCwKickTypeKick.UseVisualStyleBackColor = True
        Me.cmbLcmSettingsKickAt.AccessibleDescription = ""
        Me.cmbLcmSettingsKickAt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLcmSettingsKickAt.FormattingEnabled = True
        Me.cmbLcmSettingsKickAt.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbLcmSettingsKickAt.Location = New System.Drawing.Point(106, 152)
        Me.cmbLcmSettingsKickAt.MaxDropDownItems = 15
        Me.cmbLcmSettingsKickAt.Name = "cmbLcmSettingsKickAt"
        Me.cmbLcmSettingsKickAt.Size = New System.Drawing.Size(45, 21)
        Me.cmbLcmSettingsKickAt.TabIndex = 3
        Me.lblLcmSettingsKickAt.AutoSize = True
        Me.lblLcmSettingsKickAt.Location = New System.Drawing.Point(103, 133)
        Me.lblLcmSettingsKickAt.Name = "lblLcmSettingsKickAt"
        Me.lblLcmSettingsKickAt.Size = New System.Drawing.Size(44, 13)
        Me.lblLcmSettingsKickAt.TabIndex = 6
        Me.lblLcmSettingsKickAt.Text = "Kick At:"
        Me.lblLcmSettingsWarning.AutoSize = True
        Me.lblLcmSettingsWarning.Location = New System.Drawing.Point(6, 16)
        Me.lblLcmSettingsWarning.Name = "lblLcmSettingsWarning"
        Me.lblLcmSettingsWarning.Size = New System.Drawing.Size(50, 13)
        Me.lblLcmSettingsWarning.TabIndex = 94
        Me.lblLcmSettingsWarning.Text = "Warning:"
        Me.cmbLcmSettingsWarnAt.AccessibleDescription = ""
        Me.cmbLcmSettingsWarnAt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLcmSettingsWarnAt.FormattingEnabled = True
        Me.cmbLcmSettingsWarnAt.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbLcmSettingsWarnAt.Location = New System.Drawing.Point(9, 151)
        Me.cmbLcmSettingsWarnAt.MaxDropDownItems = 15
        Me.cmbLcmSettingsWarnAt.Name = "cmbLcmSettingsWarnAt"
        Me.cmbLcmSettingsWarnAt.Size = New System.Drawing.Size(45, 21)
        Me.cmbLcmSettingsWarnAt.TabIndex = 2
        Me.lblLcmSettingsWarnAt.AutoSize = True
        Me.lblLcmSettingsWarnAt.Location = New System.Drawing.Point(6, 133)
        Me.lblLcmSettingsWarnAt.Name = "lblLcmSettingsWarnAt"
        Me.lblLcmSettingsWarnAt.Size = New System.Drawing.Size(49, 13)
        Me.lblLcmSettingsWarnAt.TabIndex = 5
        Me.lblLcmSettingsWarnAt.Text = "Warn At:"
        Me.txtLcmSettingsWarning.Location = New System.Drawing.Point(6, 32)
        Me.txtLcmSettingsWarning.Name = "txtLcmSettingsWarning"
        Me.txtLcmSettingsWarning.Size = New System.Drawing.Size(524, 20)
        Me.txtLcmSettingsWarning.TabIndex = 93
        Me.gbLcmSettingsGreeting.Controls.Add(Me.txtLcmSettingsGreeting)
        Me.gbLcmSettingsGreeting.Location = New System.Drawing.Point(217, 19)
        Me.gbLcmSettingsGreeting.Name = "gbLcmSettingsGreeting"
        Me.gbLcmSettingsGreeting.Size = New System.Drawing.Size(537, 47)
        Me.gbLcmSettingsGreeting.TabIndex = 2
        Me.gbLcmSettingsGreeting.TabStop = False
        Me.gbLcmSettingsGreeting.Text = "Greeting"
        Me.txtLcmSettingsGreeting.Location = New System.Drawing.Point(6, 19)
        Me.txtLcmSettingsGreeting.Name = "txtLcmSettingsGreeting"
        Me.txtLcmSettingsGreeting.Size = New System.Drawing.Size(524, 20)
        Me.txtLcmSettingsGreeting.TabIndex = 91
        Me.gbLcmSettingsBanTypes.Controls.Add(Me.chkLcmSettingsUseBI)
        Me.gbLcmSettingsBanTypes.Controls.Add(Me.chkLcmSettingsUseTI)
        Me.gbLcmSettingsBanTypes.Controls.Add(Me.chkLcmSettingsUseKI)
        Me.gbLcmSettingsBanTypes.Controls.Add(Me.chkLcmSettingsUseCW)
        Me.gbLcmSettingsBanTypes.Controls.Add(Me.chkLcmSettingsUseOW)
        Me.gbLcmSettingsBanTypes.Location = New System.Drawing.Point(6, 19)
        Me.gbLcmSettingsBanTypes.Name = "gbLcmSettingsBanTypes"
        Me.gbLcmSettingsBanTypes.Size = New System.Drawing.Size(159, 89)
        Me.gbLcmSettingsBanTypes.TabIndex = 1
        Me.gbLcmSettingsBanTypes.TabStop = False
        Me.gbLcmSettingsBanTypes.Text = "Ban Types"
        Me.chkLcmSettingsUseBI.AutoSize = True
        Me.chkLcmSettingsUseBI.Location = New System.Drawing.Point(80, 65)
        Me.chkLcmSettingsUseBI.Name = "chkLcmSettingsUseBI"
        Me.chkLcmSettingsUseBI.Size = New System.Drawing.Size(36, 17)
        Me.chkLcmSettingsUseBI.TabIndex = 4
        Me.chkLcmSettingsUseBI.Text = "BI"
        Me.chkLcmSettingsUseBI.UseVisualStyleBackColor = True
        Me.chkLcmSettingsUseTI.AutoSize = True
        Me.chkLcmSettingsUseTI.Location = New System.Drawing.Point(80, 42)
        Me.chkLcmSettingsUseTI.Name = "chkLcmSettingsUseTI"
        Me.chkLcmSettingsUseTI.Size = New System.Drawing.Size(36, 17)
        Me.chkLcmSettingsUseTI.TabIndex = 3
        Me.chkLcmSettingsUseTI.Text = "TI"
        Me.chkLcmSettingsUseTI.UseVisualStyleBackColor = True
        Me.chkLcmSettingsUseKI.AutoSize = True
        Me.chkLcmSettingsUseKI.Location = New System.Drawing.Point(80, 19)
        Me.chkLcmSettingsUseKI.Name = "chkLcmSettingsUseKI"
        Me.chkLcmSettingsUseKI.Size = New System.Drawing.Size(36, 17)
        Me.chkLcmSettingsUseKI.TabIndex = 2
        Me.chkLcmSettingsUseKI.Text = "KI"
        Me.chkLcmSettingsUseKI.UseVisualStyleBackColor = True
        Me.chkLcmSettingsUseCW.AutoSize = True
        Me.chkLcmSettingsUseCW.Location = New System.Drawing.Point(6, 42)
        Me.chkLcmSettingsUseCW.Name = "chkLcmSettingsUseCW"
        Me.chkLcmSettingsUseCW.Size = New System.Drawing.Size(44, 17)
        Me.chkLcmSettingsUseCW.TabIndex = 1
        Me.chkLcmSettingsUseCW.Text = "CW"
        Me.chkLcmSettingsUseCW.UseVisualStyleBackColor = True
        Me.chkLcmSettingsUseOW.AutoSize = True
        Me.chkLcmSettingsUseOW.Location = New System.Drawing.Point(6, 19)
        Me.chkLcmSettingsUseOW.Name = "chkLcmSettingsUseOW"
        Me.chkLcmSettingsUseOW.Size = New System.Drawing.Size(45, 17)
        Me.chkLcmSettingsUseOW.TabIndex = 0
        Me.chkLcmSettingsUseOW.Text = "OW"
        Me.chkLcmSettingsUseOW.UseVisualStyleBackColor = True
        Me.tpMessages.Controls.Add(Me.gbMessages)
        Me.tpMessages.Location = New System.Drawing.Point(4, 22)
        Me.tpMessages.Name = "tpMessages"
        Me.tpMessages.Size = New System.Drawing.Size(760, 595)
        Me.tpMessages.TabIndex = 13
        Me.tpMessages.Text = "Messages"
        Me.tpMessages.UseVisualStyleBackColor = True
        Me.gbMessages.Controls.Add(Me.lblMessagesFreq)
        Me.gbMessages.Controls.Add(Me.txtMessagesFreq)
        Me.gbMessages.Controls.Add(Me.tbMessagesFreq)
        Me.gbMessages.Controls.Add(Me.chkMessagesEnabled)
        Me.gbMessages.Controls.Add(Me.txtMessagesMessages)
        Me.gbMessages.Controls.Add(Me.cmdMessagesLoadMessageFile)
        Me.gbMessages.Controls.Add(Me.cmdMessagesSaveMessageFile)
        Me.gbMessages.Location = New System.Drawing.Point(0, 3)
        Me.gbMessages.Name = "gbMessages"
        Me.gbMessages.Size = New System.Drawing.Size(760, 592)
        Me.gbMessages.TabIndex = 0
        Me.gbMessages.TabStop = False
        Me.gbMessages.Text = "Auto Messages"
        Me.lblMessagesFreq.AutoSize = True
        Me.lblMessagesFreq.Location = New System.Drawing.Point(589, 560)
        Me.lblMessagesFreq.Name = "lblMessagesFreq"
        Me.lblMessagesFreq.Size = New System.Drawing.Size(49, 13)
        Me.lblMessagesFreq.TabIndex = 53
        Me.lblMessagesFreq.Text = "Seconds"
        Me.txtMessagesFreq.Location = New System.Drawing.Point(541, 557)
        Me.txtMessagesFreq.Name = "txtMessagesFreq"
        Me.txtMessagesFreq.ReadOnly = True
        Me.txtMessagesFreq.Size = New System.Drawing.Size(42, 20)
        Me.txtMessagesFreq.TabIndex = 52
        Me.txtMessagesFreq.Text = "300"
        Me.txtMessagesFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbMessagesFreq.LargeChange = 1
        Me.tbMessagesFreq.Location = New System.Drawing.Point(399, 544)
        Me.tbMessagesFreq.Maximum = 300
        Me.tbMessagesFreq.Name = "tbMessagesFreq"
        Me.tbMessagesFreq.Size = New System.Drawing.Size(136, 42)
        Me.tbMessagesFreq.TabIndex = 51
        Me.tbMessagesFreq.TickFrequency = 10
        Me.tbMessagesFreq.Value = 60
        Me.chkMessagesEnabled.AutoSize = True
        Me.chkMessagesEnabled.Location = New System.Drawing.Point(319, 559)
        Me.chkMessagesEnabled.Name = "chkMessagesEnabled"
        Me.chkMessagesEnabled.Size = New System.Drawing.Size(65, 17)
        Me.chkMessagesEnabled.TabIndex = 50
        Me.chkMessagesEnabled.Text = "Enabled"
        Me.chkMessagesEnabled.UseVisualStyleBackColor = True
        Me.txtMessagesMessages.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMessagesMessages.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessagesMessages.Location = New System.Drawing.Point(6, 19)
        Me.txtMessagesMessages.Multiline = True
        Me.txtMessagesMessages.Name = "txtMessagesMessages"
        Me.txtMessagesMessages.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessagesMessages.Size = New System.Drawing.Size(748, 521)
        Me.txtMessagesMessages.TabIndex = 49
        Me.txtMessagesMessages.WordWrap = False
        Me.cmdMessagesLoadMessageFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMessagesLoadMessageFile.Image = My.Resources.Resources.restart
        Me.cmdMessagesLoadMessageFile.Location = New System.Drawing.Point(668, 546)
        Me.cmdMessagesLoadMessageFile.Name = "cmdMessagesLoadMessageFile"
        Me.cmdMessagesLoadMessageFile.Size = New System.Drawing.Size(40, 40)
        Me.cmdMessagesLoadMessageFile.TabIndex = 48
        Me.cmdMessagesLoadMessageFile.UseVisualStyleBackColor = True
        Me.cmdMessagesSaveMessageFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMessagesSaveMessageFile.Image = My.Resources.Resources.save
        Me.cmdMessagesSaveMessageFile.Location = New System.Drawing.Point(714, 546)
        Me.cmdMessagesSaveMessageFile.Name = "cmdMessagesSaveMessageFile"
        Me.cmdMessagesSaveMessageFile.Size = New System.Drawing.Size(40, 40)
        Me.cmdMessagesSaveMessageFile.TabIndex = 47
        Me.cmdMessagesSaveMessageFile.UseVisualStyleBackColor = True
        Me.tpRA.Controls.Add(Me.gbRaApprovedPlayers)
        Me.tpRA.Location = New System.Drawing.Point(4, 22)
        Me.tpRA.Name = "tpRA"
        Me.tpRA.Size = New System.Drawing.Size(760, 595)
        Me.tpRA.TabIndex = 11
        Me.tpRA.Text = "Remote Admin"
        Me.tpRA.UseVisualStyleBackColor = True
        Me.gbRaApprovedPlayers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbRaApprovedPlayers.Controls.Add(Me.gmRaOptions)
        Me.gbRaApprovedPlayers.Controls.Add(Me.dgvApproverPlayers)
        Me.gbRaApprovedPlayers.Location = New System.Drawing.Point(0, 3)
        Me.gbRaApprovedPlayers.Name = "gbRaApprovedPlayers"
        Me.gbRaApprovedPlayers.Size = New System.Drawing.Size(760, 592)
        Me.gbRaApprovedPlayers.TabIndex = 0
        Me.gbRaApprovedPlayers.TabStop = False
        Me.gbRaApprovedPlayers.Text = "Approved Players"
        Me.gmRaOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gmRaOptions.Controls.Add(Me.chkRaEnable)
        Me.gmRaOptions.Controls.Add(Me.lslRaCommands)
        Me.gmRaOptions.Controls.Add(Me.cmdRaLoad)
        Me.gmRaOptions.Controls.Add(Me.cmdRaSave)
        Me.gmRaOptions.Location = New System.Drawing.Point(554, 19)
        Me.gmRaOptions.Name = "gmRaOptions"
        Me.gmRaOptions.Size = New System.Drawing.Size(200, 567)
        Me.gmRaOptions.TabIndex = 42
        Me.gmRaOptions.TabStop = False
        Me.gmRaOptions.Text = "RA Options"
        Me.chkRaEnable.AutoSize = True
        Me.chkRaEnable.Location = New System.Drawing.Point(6, 19)
        Me.chkRaEnable.Name = "chkRaEnable"
        Me.chkRaEnable.Size = New System.Drawing.Size(77, 17)
        Me.chkRaEnable.TabIndex = 43
        Me.chkRaEnable.Text = "Enable RA"
        Me.chkRaEnable.UseVisualStyleBackColor = True
        Me.lslRaCommands.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lslRaCommands.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lslRaCommands.FormattingEnabled = True
        Me.lslRaCommands.HorizontalScrollbar = True
        Me.lslRaCommands.ItemHeight = 14
        Me.lslRaCommands.Items.AddRange(New Object() {"max.nextmap", "max.map.mp_mapname", "max.fastrestart", "max.killcam.on", "max.killcam.off", "max.gametype.ctf", "max.gametype.dom", "max.gametype.koth", "max.gametype.sab", "max.gametype.sd", "max.gametype.tdm", "max.gametype.twar", "max.kickx.exact_player_name", "max.tempbanx.exact_player_name", "max.banx.exact_player_name", "max.kickp.partial_player_name", "max.tempbanp.partial_player_name", "max.banp.partial_player_name", "max.pbkickx.<duration>.<Kick reason>.exact_player_name", "max.pbkickp.<duration>.<Kick reason>.partial_player_name"})
        Me.lslRaCommands.Location = New System.Drawing.Point(6, 207)
        Me.lslRaCommands.Name = "lslRaCommands"
        Me.lslRaCommands.Size = New System.Drawing.Size(188, 354)
        Me.lslRaCommands.TabIndex = 42
        Me.cmdRaLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRaLoad.Image = My.Resources.Resources.restart
        Me.cmdRaLoad.Location = New System.Drawing.Point(154, 19)
        Me.cmdRaLoad.Name = "cmdRaLoad"
        Me.cmdRaLoad.Size = New System.Drawing.Size(40, 40)
        Me.cmdRaLoad.TabIndex = 41
        Me.cmdRaLoad.UseVisualStyleBackColor = True
        Me.cmdRaSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRaSave.Image = My.Resources.Resources.save
        Me.cmdRaSave.Location = New System.Drawing.Point(154, 65)
        Me.cmdRaSave.Name = "cmdRaSave"
        Me.cmdRaSave.Size = New System.Drawing.Size(40, 40)
        Me.cmdRaSave.TabIndex = 40
        Me.cmdRaSave.UseVisualStyleBackColor = True
        Me.dgvApproverPlayers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvApproverPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvApproverPlayers.Location = New System.Drawing.Point(6, 19)
        Me.dgvApproverPlayers.Name = "dgvApproverPlayers"
        Me.dgvApproverPlayers.Size = New System.Drawing.Size(542, 567)
        Me.dgvApproverPlayers.TabIndex = 0
        Me.tpFTP.Controls.Add(Me.scFtpTab)
        Me.tpFTP.Location = New System.Drawing.Point(4, 22)
        Me.tpFTP.Name = "tpFTP"
        Me.tpFTP.Size = New System.Drawing.Size(760, 595)
        Me.tpFTP.TabIndex = 12
        Me.tpFTP.Text = "FTP"
        Me.tpFTP.UseVisualStyleBackColor = True
        Me.scFtpTab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scFtpTab.Location = New System.Drawing.Point(3, 3)
        Me.scFtpTab.Name = "scFtpTab"
        Me.scFtpTab.Panel1.Controls.Add(Me.gbFtp)
        Me.scFtpTab.Panel1MinSize = 100
        Me.scFtpTab.Panel2.Controls.Add(Me.gbFileViewer)
        Me.scFtpTab.Panel2MinSize = 100
        Me.scFtpTab.Size = New System.Drawing.Size(754, 589)
        Me.scFtpTab.SplitterDistance = 400
        Me.scFtpTab.TabIndex = 0
        Me.gbFtp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFtp.Controls.Add(Me.scFtpMain)
        Me.gbFtp.Controls.Add(Me.FtpStatusBar1)
        Me.gbFtp.Location = New System.Drawing.Point(3, 3)
        Me.gbFtp.Name = "gbFtp"
        Me.gbFtp.Size = New System.Drawing.Size(394, 583)
        Me.gbFtp.TabIndex = 0
        Me.gbFtp.TabStop = False
        Me.gbFtp.Text = "FTP"
        Me.scFtpMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scFtpMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.scFtpMain.Location = New System.Drawing.Point(6, 19)
        Me.scFtpMain.Name = "scFtpMain"
        Me.scFtpMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.scFtpMain.Panel1.Controls.Add(Me.cmdFtpRefresh)
        Me.scFtpMain.Panel1.Controls.Add(Me.cmdFtpStop)
        Me.scFtpMain.Panel1.Controls.Add(Me.cmdFtpConnect)
        Me.scFtpMain.Panel1.Controls.Add(Me.cmdFtpLoad)
        Me.scFtpMain.Panel1.Controls.Add(Me.FtpConnectionEditor1)
        Me.scFtpMain.Panel1.Controls.Add(Me.cmdFtpSave)
        Me.scFtpMain.Panel1.Controls.Add(Me.cmdFtpClose)
        Me.scFtpMain.Panel1MinSize = 100
        Me.scFtpMain.Panel2.Controls.Add(Me.scFtpFiles)
        Me.scFtpMain.Panel2MinSize = 100
        Me.scFtpMain.Size = New System.Drawing.Size(382, 539)
        Me.scFtpMain.SplitterDistance = 150
        Me.scFtpMain.TabIndex = 4
        Me.cmdFtpRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFtpRefresh.Location = New System.Drawing.Point(219, 61)
        Me.cmdFtpRefresh.Name = "cmdFtpRefresh"
        Me.cmdFtpRefresh.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpRefresh.TabIndex = 8
        Me.cmdFtpRefresh.Text = "Refresh"
        Me.cmdFtpRefresh.UseVisualStyleBackColor = True
        Me.cmdFtpStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFtpStop.Location = New System.Drawing.Point(300, 61)
        Me.cmdFtpStop.Name = "cmdFtpStop"
        Me.cmdFtpStop.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpStop.TabIndex = 9
        Me.cmdFtpStop.Text = "Stop"
        Me.cmdFtpStop.UseVisualStyleBackColor = True
        Me.cmdFtpConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFtpConnect.Location = New System.Drawing.Point(219, 32)
        Me.cmdFtpConnect.Name = "cmdFtpConnect"
        Me.cmdFtpConnect.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpConnect.TabIndex = 6
        Me.cmdFtpConnect.Text = "Connect"
        Me.cmdFtpConnect.UseVisualStyleBackColor = True
        Me.cmdFtpLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFtpLoad.Location = New System.Drawing.Point(219, 3)
        Me.cmdFtpLoad.Name = "cmdFtpLoad"
        Me.cmdFtpLoad.Size = New System.Drawing.Size(75, 23)
        Me.cmdFtpLoad.TabIndex = 5
        Me.cmdFtpLoad.Text = "Load"
        Me.cmdFtpLoad.UseVisualStyleBackColor = True
        Me.FtpConnectionEditor1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FtpConnectionEditor1.Connection = Me.ExFTPConnection1
        Me.FtpConnectionEditor1.HelpBackColor = System.Drawing.SystemColors.Control
        Me.FtpConnectionEditor1.HelpForeColor = System.Drawing.SystemColors.ControlText
        Me.FtpConnectionEditor1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.FtpConnectionEditor1.Location = New System.Drawing.Point(3, 3)
        Me.FtpConnectionEditor1.Name = "FtpConnectionEditor1"
        Me.FtpConnectionEditor1.Properties = FTPConnectionProperties1
        Me.FtpConnectionEditor1.Size = New System.Drawing.Size(210, 140)
        Me.FtpConnectionEditor1.TabIndex = 0
        Me.FtpConnectionEditor1.ViewBackColor = System.Drawing.SystemColors.Window
        Me.FtpConnectionEditor1.ViewForeColor = System.Drawing.SystemColors.WindowText
        Me.FtpConnectionEditor1.Properties = New EnterpriseDT.Net.Ftp.Forms.FTPConnectionProperties(False)
        Me.FtpConnectionEditor1.Properties.AddCategory("Connection", "Connection", True)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "Protocol", "Protocol", "File transfer protocol to use.", True, 0)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "UserName", "User Name", "User-name of account on the server.", True, 3)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "Password", "Password", "Password of account on the server.", True, 4)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "ServerDirectory", "Server Directory", "Current/initial working directory on server.", True, 5)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "LocalDirectory", "Local Directory", "Working directory on the local file-system into which files are downloaded.", True, 6)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "ProxySettings", "Proxy Settings", "Settings for HTTP and SOCKS proxies.", True, 9)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "KeepAliveIdle", "Keep Alive Idle", "If KeepAliveIdle is set then the client will periodically contact the server in idle time so that the connection doesn't time out.", True, 10)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "KeepAliveTransfer", "Keep Alive Transfer", "If KeepAliveTransfer is set then the client will periodically contact the server during large transfers so that the connection doesn't time out.", True, 11)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "KeepAlivePeriodSecs", "Keep Alive Period Secs", "KeepAlivePeriodSecs is the period (in seconds) at which the client contacts the server so that the connection doesn't time out.", True, 12)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "ServerAddress", "Server Address", "The domain-name or IP address of the FTP server.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("Connection", "ServerPort", "Server Port", "Port on the server to which to connect the control-channel.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddCategory("FTP/FTPS", "FTP/FTPS", True)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "AccountInfo", "Account Info", "Account information string used in FTP/FTPS.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "ActivePortRange", "Active Port Range", "Specifies the range of ports to be used for data-channels in active mode.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "AutoLogin", "Auto Login", "Determines if the component will automatically log in upon connection.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "AutoPassiveIPSubstitution", "Auto Passive IP Substitution", "Ensures that data-socket connections are made to the same IP address that the control socket is connected to.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "CommandEncoding", "Command Encoding", "The character-encoding to use for FTP control commands.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "ConnectMode", "Connect Mode", "The connection-mode of data-channels.  Usually passive when FTP client is behind a firewall.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "DirectoryEmptyMessages", "Directory Empty Messages", "Holds fragments of server messages that indicate a directory is empty.", True, -1)
        Me.FtpConnectionEditor1.Properties.AddProperty("FTP/FTPS", "FileNotFoundMessages", "File Not Found Messages", "Holds fragments of server messages that indicate a file was not found.", True, -1)
    End Sub

End Class
