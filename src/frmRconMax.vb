Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'sslSystemTime
        '
        Me.sslSystemTime.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.sslSystemTime.Name = "sslSystemTime"
        Me.sslSystemTime.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.sslSystemTime.Size = New System.Drawing.Size(58, 17)
        Me.sslSystemTime.Text = "The Time"
        '
        'tmrMax
        '
        Me.tmrMax.Enabled = True
        Me.tmrMax.Interval = 500
        '
        'tcMax
        '
        Me.tcMax.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcMax.Controls.Add(Me.tpConnect)
        Me.tcMax.Controls.Add(Me.tpServerGeneral)
        Me.tcMax.Controls.Add(Me.tpMaps)
        Me.tcMax.Controls.Add(Me.tpGameType)
        Me.tcMax.Controls.Add(Me.tpPlayers)
        Me.tcMax.Controls.Add(Me.tpLCM)
        Me.tcMax.Controls.Add(Me.tpLcmWords)
        Me.tcMax.Controls.Add(Me.tpLcmSettings)
        Me.tcMax.Controls.Add(Me.tpMessages)
        Me.tcMax.Controls.Add(Me.tpRA)
        Me.tcMax.Controls.Add(Me.tpFTP)
        Me.tcMax.Controls.Add(Me.tpSettings)
        Me.tcMax.Controls.Add(Me.tpSystem)
        Me.tcMax.Location = New System.Drawing.Point(12, 27)
        Me.tcMax.Name = "tcMax"
        Me.tcMax.SelectedIndex = 0
        Me.tcMax.Size = New System.Drawing.Size(768, 621)
        Me.tcMax.TabIndex = 2
        '
        'tpConnect
        '
        Me.tpConnect.Controls.Add(Me.scConnect)
        Me.tpConnect.Location = New System.Drawing.Point(4, 22)
        Me.tpConnect.Name = "tpConnect"
        Me.tpConnect.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConnect.Size = New System.Drawing.Size(760, 595)
        Me.tpConnect.TabIndex = 0
        Me.tpConnect.Text = "Connect"
        Me.tpConnect.UseVisualStyleBackColor = True
        '
        'scConnect
        '
        Me.scConnect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scConnect.Location = New System.Drawing.Point(6, 6)
        Me.scConnect.Name = "scConnect"
        Me.scConnect.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scConnect.Panel1
        '
        Me.scConnect.Panel1.Controls.Add(Me.gbConnect)
        Me.scConnect.Panel1MinSize = 125
        '
        'scConnect.Panel2
        '
        Me.scConnect.Panel2.Controls.Add(Me.gbConnectSendCommand)
        Me.scConnect.Panel2MinSize = 125
        Me.scConnect.Size = New System.Drawing.Size(748, 583)
        Me.scConnect.SplitterDistance = 200
        Me.scConnect.TabIndex = 4
        '
        'gbConnect
        '
        Me.gbConnect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbConnect.Controls.Add(Me.lblConnectCurrentServer)
        Me.gbConnect.Controls.Add(Me.pbConnect)
        Me.gbConnect.Controls.Add(Me.cmdConnectConnect)
        Me.gbConnect.Controls.Add(Me.gbConnectMyServers)
        Me.gbConnect.Location = New System.Drawing.Point(3, 3)
        Me.gbConnect.Name = "gbConnect"
        Me.gbConnect.Size = New System.Drawing.Size(381, 194)
        Me.gbConnect.TabIndex = 0
        Me.gbConnect.TabStop = False
        Me.gbConnect.Text = "Connect"
        '
        'lblConnectCurrentServer
        '
        Me.lblConnectCurrentServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectCurrentServer.Location = New System.Drawing.Point(268, 118)
        Me.lblConnectCurrentServer.Name = "lblConnectCurrentServer"
        Me.lblConnectCurrentServer.Size = New System.Drawing.Size(107, 46)
        Me.lblConnectCurrentServer.TabIndex = 3
        Me.lblConnectCurrentServer.Text = "Choose A Server"
        Me.lblConnectCurrentServer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbConnect
        '
        Me.pbConnect.InitialImage = Global.RconMax2.My.Resources.Resources.disconnect
        Me.pbConnect.Location = New System.Drawing.Point(268, 65)
        Me.pbConnect.Name = "pbConnect"
        Me.pbConnect.Size = New System.Drawing.Size(107, 50)
        Me.pbConnect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbConnect.TabIndex = 2
        Me.pbConnect.TabStop = False
        '
        'cmdConnectConnect
        '
        Me.cmdConnectConnect.Image = Global.RconMax2.My.Resources.Resources.connecttoserver
        Me.cmdConnectConnect.Location = New System.Drawing.Point(301, 19)
        Me.cmdConnectConnect.Name = "cmdConnectConnect"
        Me.cmdConnectConnect.Size = New System.Drawing.Size(40, 40)
        Me.cmdConnectConnect.TabIndex = 1
        Me.cmdConnectConnect.UseVisualStyleBackColor = True
        '
        'gbConnectMyServers
        '
        Me.gbConnectMyServers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbConnectMyServers.Controls.Add(Me.tvMyServers)
        Me.gbConnectMyServers.Location = New System.Drawing.Point(6, 19)
        Me.gbConnectMyServers.Name = "gbConnectMyServers"
        Me.gbConnectMyServers.Size = New System.Drawing.Size(256, 169)
        Me.gbConnectMyServers.TabIndex = 0
        Me.gbConnectMyServers.TabStop = False
        Me.gbConnectMyServers.Text = "My Servers"
        '
        'tvMyServers
        '
        Me.tvMyServers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvMyServers.Location = New System.Drawing.Point(6, 19)
        Me.tvMyServers.Name = "tvMyServers"
        Me.tvMyServers.Size = New System.Drawing.Size(244, 144)
        Me.tvMyServers.TabIndex = 1
        '
        'gbConnectSendCommand
        '
        Me.gbConnectSendCommand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbConnectSendCommand.Controls.Add(Me.txtConnectMessage)
        Me.gbConnectSendCommand.Controls.Add(Me.cmdConnectSend)
        Me.gbConnectSendCommand.Controls.Add(Me.txtConnectMessageResponce)
        Me.gbConnectSendCommand.Location = New System.Drawing.Point(3, 3)
        Me.gbConnectSendCommand.Name = "gbConnectSendCommand"
        Me.gbConnectSendCommand.Size = New System.Drawing.Size(742, 373)
        Me.gbConnectSendCommand.TabIndex = 3
        Me.gbConnectSendCommand.TabStop = False
        Me.gbConnectSendCommand.Text = "Send Command"
        '
        'txtConnectMessage
        '
        Me.txtConnectMessage.AllowDrop = True
        Me.txtConnectMessage.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtConnectMessage.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtConnectMessage.Location = New System.Drawing.Point(6, 30)
        Me.txtConnectMessage.Name = "txtConnectMessage"
        Me.txtConnectMessage.Size = New System.Drawing.Size(684, 20)
        Me.txtConnectMessage.TabIndex = 1
        Me.txtConnectMessage.WordWrap = False
        '
        'cmdConnectSend
        '
        Me.cmdConnectSend.Image = Global.RconMax2.My.Resources.Resources.up
        Me.cmdConnectSend.Location = New System.Drawing.Point(696, 19)
        Me.cmdConnectSend.Name = "cmdConnectSend"
        Me.cmdConnectSend.Size = New System.Drawing.Size(40, 40)
        Me.cmdConnectSend.TabIndex = 2
        Me.cmdConnectSend.UseVisualStyleBackColor = True
        '
        'txtConnectMessageResponce
        '
        Me.txtConnectMessageResponce.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConnectMessageResponce.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConnectMessageResponce.Location = New System.Drawing.Point(6, 65)
        Me.txtConnectMessageResponce.Multiline = True
        Me.txtConnectMessageResponce.Name = "txtConnectMessageResponce"
        Me.txtConnectMessageResponce.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConnectMessageResponce.Size = New System.Drawing.Size(730, 302)
        Me.txtConnectMessageResponce.TabIndex = 2
        Me.txtConnectMessageResponce.WordWrap = False
        '
        'tpServerGeneral
        '
        Me.tpServerGeneral.Controls.Add(Me.gbServerGeneral)
        Me.tpServerGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpServerGeneral.Name = "tpServerGeneral"
        Me.tpServerGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpServerGeneral.Size = New System.Drawing.Size(760, 595)
        Me.tpServerGeneral.TabIndex = 1
        Me.tpServerGeneral.Text = "Server General"
        Me.tpServerGeneral.UseVisualStyleBackColor = True
        '
        'gbServerGeneral
        '
        Me.gbServerGeneral.Controls.Add(Me.gbPunkBuster)
        Me.gbServerGeneral.Controls.Add(Me.cmdServerGenGetAll)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGenClients)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGenMisc)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGenGeneralInfo)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGenPrivateClientPassword)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGenServerPassword)
        Me.gbServerGeneral.Controls.Add(Me.gbServergenRestartServer)
        Me.gbServerGeneral.Controls.Add(Me.cmdServerGenSend)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGenFriendlyFire)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGenSpectate)
        Me.gbServerGeneral.Location = New System.Drawing.Point(0, 3)
        Me.gbServerGeneral.Name = "gbServerGeneral"
        Me.gbServerGeneral.Size = New System.Drawing.Size(760, 592)
        Me.gbServerGeneral.TabIndex = 1
        Me.gbServerGeneral.TabStop = False
        Me.gbServerGeneral.Text = "Server General"
        '
        'gbPunkBuster
        '
        Me.gbPunkBuster.Controls.Add(Me.cmdServerGenPbWrite)
        Me.gbPunkBuster.Controls.Add(Me.lblServerGenPbVer)
        Me.gbPunkBuster.Controls.Add(Me.txtServerGenPbVer)
        Me.gbPunkBuster.Controls.Add(Me.cmdServerGenPBVerGet)
        Me.gbPunkBuster.Controls.Add(Me.cmdServerGenPbUpDate)
        Me.gbPunkBuster.Controls.Add(Me.cmdServerGenPbRestart)
        Me.gbPunkBuster.Location = New System.Drawing.Point(332, 377)
        Me.gbPunkBuster.Name = "gbPunkBuster"
        Me.gbPunkBuster.Size = New System.Drawing.Size(330, 98)
        Me.gbPunkBuster.TabIndex = 76
        Me.gbPunkBuster.TabStop = False
        Me.gbPunkBuster.Text = "PunkBuster"
        '
        'cmdServerGenPbWrite
        '
        Me.cmdServerGenPbWrite.Image = Global.RconMax2.My.Resources.Resources.edit
        Me.cmdServerGenPbWrite.Location = New System.Drawing.Point(149, 47)
        Me.cmdServerGenPbWrite.Name = "cmdServerGenPbWrite"
        Me.cmdServerGenPbWrite.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenPbWrite.TabIndex = 79
        Me.cmdServerGenPbWrite.UseVisualStyleBackColor = True
        '
        'lblServerGenPbVer
        '
        Me.lblServerGenPbVer.AutoSize = True
        Me.lblServerGenPbVer.Location = New System.Drawing.Point(6, 24)
        Me.lblServerGenPbVer.Name = "lblServerGenPbVer"
        Me.lblServerGenPbVer.Size = New System.Drawing.Size(45, 13)
        Me.lblServerGenPbVer.TabIndex = 78
        Me.lblServerGenPbVer.Text = "Version:"
        '
        'txtServerGenPbVer
        '
        Me.txtServerGenPbVer.Location = New System.Drawing.Point(57, 21)
        Me.txtServerGenPbVer.Name = "txtServerGenPbVer"
        Me.txtServerGenPbVer.ReadOnly = True
        Me.txtServerGenPbVer.Size = New System.Drawing.Size(267, 20)
        Me.txtServerGenPbVer.TabIndex = 76
        '
        'cmdServerGenPBVerGet
        '
        Me.cmdServerGenPBVerGet.Image = Global.RconMax2.My.Resources.Resources.down
        Me.cmdServerGenPBVerGet.Location = New System.Drawing.Point(285, 47)
        Me.cmdServerGenPBVerGet.Name = "cmdServerGenPBVerGet"
        Me.cmdServerGenPBVerGet.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenPBVerGet.TabIndex = 75
        Me.cmdServerGenPBVerGet.UseVisualStyleBackColor = True
        '
        'cmdServerGenPbUpDate
        '
        Me.cmdServerGenPbUpDate.Image = Global.RconMax2.My.Resources.Resources.tool
        Me.cmdServerGenPbUpDate.Location = New System.Drawing.Point(103, 47)
        Me.cmdServerGenPbUpDate.Name = "cmdServerGenPbUpDate"
        Me.cmdServerGenPbUpDate.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenPbUpDate.TabIndex = 1
        Me.cmdServerGenPbUpDate.UseVisualStyleBackColor = True
        '
        'cmdServerGenPbRestart
        '
        Me.cmdServerGenPbRestart.Image = Global.RconMax2.My.Resources.Resources.restart
        Me.cmdServerGenPbRestart.Location = New System.Drawing.Point(57, 47)
        Me.cmdServerGenPbRestart.Name = "cmdServerGenPbRestart"
        Me.cmdServerGenPbRestart.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenPbRestart.TabIndex = 0
        Me.cmdServerGenPbRestart.UseVisualStyleBackColor = True
        '
        'cmdServerGenGetAll
        '
        Me.cmdServerGenGetAll.Image = Global.RconMax2.My.Resources.Resources.down
        Me.cmdServerGenGetAll.Location = New System.Drawing.Point(668, 19)
        Me.cmdServerGenGetAll.Name = "cmdServerGenGetAll"
        Me.cmdServerGenGetAll.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenGetAll.TabIndex = 27
        Me.cmdServerGenGetAll.UseVisualStyleBackColor = True
        '
        'gbServerGenClients
        '
        Me.gbServerGenClients.Controls.Add(Me.txtServerGenMaxClients)
        Me.gbServerGenClients.Controls.Add(Me.txtServerGenPrivateClients)
        Me.gbServerGenClients.Controls.Add(Me.lblServerGenMaxClients)
        Me.gbServerGenClients.Controls.Add(Me.lblServerGenPrivateClients)
        Me.gbServerGenClients.Controls.Add(Me.txtServerGenPublicClients)
        Me.gbServerGenClients.Controls.Add(Me.lblServerGenPublicClients)
        Me.gbServerGenClients.Location = New System.Drawing.Point(390, 251)
        Me.gbServerGenClients.Name = "gbServerGenClients"
        Me.gbServerGenClients.Size = New System.Drawing.Size(112, 100)
        Me.gbServerGenClients.TabIndex = 69
        Me.gbServerGenClients.TabStop = False
        Me.gbServerGenClients.Text = "Clients / Slots"
        '
        'txtServerGenMaxClients
        '
        Me.txtServerGenMaxClients.Location = New System.Drawing.Point(64, 19)
        Me.txtServerGenMaxClients.MaxLength = 2
        Me.txtServerGenMaxClients.Name = "txtServerGenMaxClients"
        Me.txtServerGenMaxClients.Size = New System.Drawing.Size(35, 20)
        Me.txtServerGenMaxClients.TabIndex = 9
        Me.txtServerGenMaxClients.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServerGenPrivateClients
        '
        Me.txtServerGenPrivateClients.Location = New System.Drawing.Point(64, 45)
        Me.txtServerGenPrivateClients.MaxLength = 2
        Me.txtServerGenPrivateClients.Name = "txtServerGenPrivateClients"
        Me.txtServerGenPrivateClients.Size = New System.Drawing.Size(35, 20)
        Me.txtServerGenPrivateClients.TabIndex = 13
        Me.txtServerGenPrivateClients.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblServerGenMaxClients
        '
        Me.lblServerGenMaxClients.AutoSize = True
        Me.lblServerGenMaxClients.Location = New System.Drawing.Point(28, 22)
        Me.lblServerGenMaxClients.Name = "lblServerGenMaxClients"
        Me.lblServerGenMaxClients.Size = New System.Drawing.Size(30, 13)
        Me.lblServerGenMaxClients.TabIndex = 22
        Me.lblServerGenMaxClients.Text = "Max:"
        '
        'lblServerGenPrivateClients
        '
        Me.lblServerGenPrivateClients.AutoSize = True
        Me.lblServerGenPrivateClients.Location = New System.Drawing.Point(15, 48)
        Me.lblServerGenPrivateClients.Name = "lblServerGenPrivateClients"
        Me.lblServerGenPrivateClients.Size = New System.Drawing.Size(43, 13)
        Me.lblServerGenPrivateClients.TabIndex = 26
        Me.lblServerGenPrivateClients.Text = "Private:"
        '
        'txtServerGenPublicClients
        '
        Me.txtServerGenPublicClients.Enabled = False
        Me.txtServerGenPublicClients.Location = New System.Drawing.Point(64, 71)
        Me.txtServerGenPublicClients.MaxLength = 2
        Me.txtServerGenPublicClients.Name = "txtServerGenPublicClients"
        Me.txtServerGenPublicClients.Size = New System.Drawing.Size(35, 20)
        Me.txtServerGenPublicClients.TabIndex = 55
        Me.txtServerGenPublicClients.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblServerGenPublicClients
        '
        Me.lblServerGenPublicClients.AutoSize = True
        Me.lblServerGenPublicClients.Location = New System.Drawing.Point(19, 74)
        Me.lblServerGenPublicClients.Name = "lblServerGenPublicClients"
        Me.lblServerGenPublicClients.Size = New System.Drawing.Size(39, 13)
        Me.lblServerGenPublicClients.TabIndex = 56
        Me.lblServerGenPublicClients.Text = "Public:"
        '
        'gbServerGenMisc
        '
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenAllowAnonymous)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenAllowVote)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenAllowKillCam)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenVoice)
        Me.gbServerGenMisc.Controls.Add(Me.cmbServerGenVoiceQuality)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenFloodProtect)
        Me.gbServerGenMisc.Controls.Add(Me.lblServerGenVoiceQuality)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenTeamBalance)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenDisableClientConsole)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenAntiLag)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenShowEnemiesCompass)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenPunkBuster)
        Me.gbServerGenMisc.Controls.Add(Me.chkServerGenPure)
        Me.gbServerGenMisc.Location = New System.Drawing.Point(508, 19)
        Me.gbServerGenMisc.Name = "gbServerGenMisc"
        Me.gbServerGenMisc.Size = New System.Drawing.Size(154, 332)
        Me.gbServerGenMisc.TabIndex = 71
        Me.gbServerGenMisc.TabStop = False
        Me.gbServerGenMisc.Text = "Misc"
        '
        'chkServerGenAllowAnonymous
        '
        Me.chkServerGenAllowAnonymous.AutoSize = True
        Me.chkServerGenAllowAnonymous.Location = New System.Drawing.Point(6, 19)
        Me.chkServerGenAllowAnonymous.Name = "chkServerGenAllowAnonymous"
        Me.chkServerGenAllowAnonymous.Size = New System.Drawing.Size(109, 17)
        Me.chkServerGenAllowAnonymous.TabIndex = 61
        Me.chkServerGenAllowAnonymous.Text = "Allow Anonymous"
        Me.chkServerGenAllowAnonymous.UseVisualStyleBackColor = True
        '
        'chkServerGenAllowVote
        '
        Me.chkServerGenAllowVote.AutoSize = True
        Me.chkServerGenAllowVote.Location = New System.Drawing.Point(6, 207)
        Me.chkServerGenAllowVote.Name = "chkServerGenAllowVote"
        Me.chkServerGenAllowVote.Size = New System.Drawing.Size(56, 17)
        Me.chkServerGenAllowVote.TabIndex = 41
        Me.chkServerGenAllowVote.Text = "Voting"
        Me.chkServerGenAllowVote.UseVisualStyleBackColor = True
        '
        'chkServerGenAllowKillCam
        '
        Me.chkServerGenAllowKillCam.AutoSize = True
        Me.chkServerGenAllowKillCam.Location = New System.Drawing.Point(6, 88)
        Me.chkServerGenAllowKillCam.Name = "chkServerGenAllowKillCam"
        Me.chkServerGenAllowKillCam.Size = New System.Drawing.Size(63, 17)
        Me.chkServerGenAllowKillCam.TabIndex = 42
        Me.chkServerGenAllowKillCam.Text = "Kill Cam"
        Me.chkServerGenAllowKillCam.UseVisualStyleBackColor = True
        '
        'chkServerGenVoice
        '
        Me.chkServerGenVoice.AutoSize = True
        Me.chkServerGenVoice.Location = New System.Drawing.Point(6, 157)
        Me.chkServerGenVoice.Name = "chkServerGenVoice"
        Me.chkServerGenVoice.Size = New System.Drawing.Size(53, 17)
        Me.chkServerGenVoice.TabIndex = 43
        Me.chkServerGenVoice.Text = "Voice"
        Me.chkServerGenVoice.UseVisualStyleBackColor = True
        '
        'cmbServerGenVoiceQuality
        '
        Me.cmbServerGenVoiceQuality.FormattingEnabled = True
        Me.cmbServerGenVoiceQuality.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbServerGenVoiceQuality.Location = New System.Drawing.Point(6, 180)
        Me.cmbServerGenVoiceQuality.Name = "cmbServerGenVoiceQuality"
        Me.cmbServerGenVoiceQuality.Size = New System.Drawing.Size(40, 21)
        Me.cmbServerGenVoiceQuality.TabIndex = 44
        Me.cmbServerGenVoiceQuality.Text = "0"
        '
        'chkServerGenFloodProtect
        '
        Me.chkServerGenFloodProtect.AutoSize = True
        Me.chkServerGenFloodProtect.Location = New System.Drawing.Point(6, 65)
        Me.chkServerGenFloodProtect.Name = "chkServerGenFloodProtect"
        Me.chkServerGenFloodProtect.Size = New System.Drawing.Size(89, 17)
        Me.chkServerGenFloodProtect.TabIndex = 62
        Me.chkServerGenFloodProtect.Text = "Flood Protect"
        Me.chkServerGenFloodProtect.UseVisualStyleBackColor = True
        '
        'lblServerGenVoiceQuality
        '
        Me.lblServerGenVoiceQuality.AutoSize = True
        Me.lblServerGenVoiceQuality.Location = New System.Drawing.Point(52, 183)
        Me.lblServerGenVoiceQuality.Name = "lblServerGenVoiceQuality"
        Me.lblServerGenVoiceQuality.Size = New System.Drawing.Size(69, 13)
        Me.lblServerGenVoiceQuality.TabIndex = 45
        Me.lblServerGenVoiceQuality.Text = "Voice Quality"
        '
        'chkServerGenTeamBalance
        '
        Me.chkServerGenTeamBalance.AutoSize = True
        Me.chkServerGenTeamBalance.Location = New System.Drawing.Point(6, 134)
        Me.chkServerGenTeamBalance.Name = "chkServerGenTeamBalance"
        Me.chkServerGenTeamBalance.Size = New System.Drawing.Size(95, 17)
        Me.chkServerGenTeamBalance.TabIndex = 50
        Me.chkServerGenTeamBalance.Text = "Team Balance"
        Me.chkServerGenTeamBalance.UseVisualStyleBackColor = True
        '
        'chkServerGenDisableClientConsole
        '
        Me.chkServerGenDisableClientConsole.AutoSize = True
        Me.chkServerGenDisableClientConsole.Location = New System.Drawing.Point(6, 42)
        Me.chkServerGenDisableClientConsole.Name = "chkServerGenDisableClientConsole"
        Me.chkServerGenDisableClientConsole.Size = New System.Drawing.Size(131, 17)
        Me.chkServerGenDisableClientConsole.TabIndex = 60
        Me.chkServerGenDisableClientConsole.Text = "Disable Client Console"
        Me.chkServerGenDisableClientConsole.UseVisualStyleBackColor = True
        '
        'chkServerGenAntiLag
        '
        Me.chkServerGenAntiLag.AutoSize = True
        Me.chkServerGenAntiLag.Enabled = False
        Me.chkServerGenAntiLag.Location = New System.Drawing.Point(6, 230)
        Me.chkServerGenAntiLag.Name = "chkServerGenAntiLag"
        Me.chkServerGenAntiLag.Size = New System.Drawing.Size(65, 17)
        Me.chkServerGenAntiLag.TabIndex = 51
        Me.chkServerGenAntiLag.Text = "Anti Lag"
        Me.chkServerGenAntiLag.UseVisualStyleBackColor = True
        '
        'chkServerGenShowEnemiesCompass
        '
        Me.chkServerGenShowEnemiesCompass.AutoSize = True
        Me.chkServerGenShowEnemiesCompass.Enabled = False
        Me.chkServerGenShowEnemiesCompass.Location = New System.Drawing.Point(6, 276)
        Me.chkServerGenShowEnemiesCompass.Name = "chkServerGenShowEnemiesCompass"
        Me.chkServerGenShowEnemiesCompass.Size = New System.Drawing.Size(142, 17)
        Me.chkServerGenShowEnemiesCompass.TabIndex = 59
        Me.chkServerGenShowEnemiesCompass.Text = "Show Enemies Compass"
        Me.chkServerGenShowEnemiesCompass.UseVisualStyleBackColor = True
        '
        'chkServerGenPunkBuster
        '
        Me.chkServerGenPunkBuster.AutoSize = True
        Me.chkServerGenPunkBuster.Enabled = False
        Me.chkServerGenPunkBuster.Location = New System.Drawing.Point(6, 253)
        Me.chkServerGenPunkBuster.Name = "chkServerGenPunkBuster"
        Me.chkServerGenPunkBuster.Size = New System.Drawing.Size(81, 17)
        Me.chkServerGenPunkBuster.TabIndex = 57
        Me.chkServerGenPunkBuster.Text = "PunkBuster"
        Me.chkServerGenPunkBuster.UseVisualStyleBackColor = True
        '
        'chkServerGenPure
        '
        Me.chkServerGenPure.AutoSize = True
        Me.chkServerGenPure.Location = New System.Drawing.Point(6, 111)
        Me.chkServerGenPure.Name = "chkServerGenPure"
        Me.chkServerGenPure.Size = New System.Drawing.Size(48, 17)
        Me.chkServerGenPure.TabIndex = 58
        Me.chkServerGenPure.Text = "Pure"
        Me.chkServerGenPure.UseVisualStyleBackColor = True
        '
        'gbServerGenGeneralInfo
        '
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenHostName)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenMap)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenAdmin)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenEmail)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenProtocol)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServergenLocation)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenProtocol)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenWebSite)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenGameType)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenGameName)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenShortVer)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenMaxPing)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenMaxRate)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenMinPing)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenHostName)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenMap)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenAdmin)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenEmail)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenTimeOut)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenLocation)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenTimeOut)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenWebAddress)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenConnectTimeOut)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenGameName)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenConnectTimeOut)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenShortVer)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenMaxPing)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenMaxRate)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenMinPing)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenGameType)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGentTempBanDuration)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lblServerGenReConnectLimit)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.lclServerGenTempBanDuration)
        Me.gbServerGenGeneralInfo.Controls.Add(Me.txtServerGenReConnectLimit)
        Me.gbServerGenGeneralInfo.Location = New System.Drawing.Point(6, 19)
        Me.gbServerGenGeneralInfo.Name = "gbServerGenGeneralInfo"
        Me.gbServerGenGeneralInfo.Size = New System.Drawing.Size(378, 308)
        Me.gbServerGenGeneralInfo.TabIndex = 70
        Me.gbServerGenGeneralInfo.TabStop = False
        Me.gbServerGenGeneralInfo.Text = "General Info"
        '
        'txtServerGenHostName
        '
        Me.txtServerGenHostName.Location = New System.Drawing.Point(114, 19)
        Me.txtServerGenHostName.MaxLength = 40
        Me.txtServerGenHostName.Name = "txtServerGenHostName"
        Me.txtServerGenHostName.Size = New System.Drawing.Size(252, 20)
        Me.txtServerGenHostName.TabIndex = 1
        '
        'txtServerGenMap
        '
        Me.txtServerGenMap.Location = New System.Drawing.Point(266, 71)
        Me.txtServerGenMap.Name = "txtServerGenMap"
        Me.txtServerGenMap.ReadOnly = True
        Me.txtServerGenMap.Size = New System.Drawing.Size(100, 20)
        Me.txtServerGenMap.TabIndex = 0
        '
        'txtServerGenAdmin
        '
        Me.txtServerGenAdmin.Location = New System.Drawing.Point(114, 97)
        Me.txtServerGenAdmin.MaxLength = 40
        Me.txtServerGenAdmin.Name = "txtServerGenAdmin"
        Me.txtServerGenAdmin.Size = New System.Drawing.Size(252, 20)
        Me.txtServerGenAdmin.TabIndex = 2
        '
        'txtServerGenEmail
        '
        Me.txtServerGenEmail.Location = New System.Drawing.Point(114, 123)
        Me.txtServerGenEmail.MaxLength = 40
        Me.txtServerGenEmail.Name = "txtServerGenEmail"
        Me.txtServerGenEmail.Size = New System.Drawing.Size(252, 20)
        Me.txtServerGenEmail.TabIndex = 3
        '
        'lblServerGenProtocol
        '
        Me.lblServerGenProtocol.AutoSize = True
        Me.lblServerGenProtocol.Location = New System.Drawing.Point(245, 282)
        Me.lblServerGenProtocol.Name = "lblServerGenProtocol"
        Me.lblServerGenProtocol.Size = New System.Drawing.Size(49, 13)
        Me.lblServerGenProtocol.TabIndex = 64
        Me.lblServerGenProtocol.Text = "Protocol:"
        '
        'txtServergenLocation
        '
        Me.txtServergenLocation.Location = New System.Drawing.Point(114, 149)
        Me.txtServergenLocation.MaxLength = 40
        Me.txtServergenLocation.Name = "txtServergenLocation"
        Me.txtServergenLocation.Size = New System.Drawing.Size(252, 20)
        Me.txtServergenLocation.TabIndex = 4
        '
        'txtServerGenProtocol
        '
        Me.txtServerGenProtocol.Enabled = False
        Me.txtServerGenProtocol.Location = New System.Drawing.Point(300, 279)
        Me.txtServerGenProtocol.MaxLength = 2
        Me.txtServerGenProtocol.Name = "txtServerGenProtocol"
        Me.txtServerGenProtocol.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGenProtocol.TabIndex = 63
        Me.txtServerGenProtocol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServerGenWebSite
        '
        Me.txtServerGenWebSite.Location = New System.Drawing.Point(114, 175)
        Me.txtServerGenWebSite.MaxLength = 40
        Me.txtServerGenWebSite.Name = "txtServerGenWebSite"
        Me.txtServerGenWebSite.Size = New System.Drawing.Size(252, 20)
        Me.txtServerGenWebSite.TabIndex = 5
        '
        'txtServerGenGameType
        '
        Me.txtServerGenGameType.Location = New System.Drawing.Point(114, 71)
        Me.txtServerGenGameType.Name = "txtServerGenGameType"
        Me.txtServerGenGameType.ReadOnly = True
        Me.txtServerGenGameType.Size = New System.Drawing.Size(100, 20)
        Me.txtServerGenGameType.TabIndex = 6
        '
        'txtServerGenGameName
        '
        Me.txtServerGenGameName.Location = New System.Drawing.Point(114, 45)
        Me.txtServerGenGameName.Name = "txtServerGenGameName"
        Me.txtServerGenGameName.ReadOnly = True
        Me.txtServerGenGameName.Size = New System.Drawing.Size(143, 20)
        Me.txtServerGenGameName.TabIndex = 7
        Me.txtServerGenGameName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServerGenShortVer
        '
        Me.txtServerGenShortVer.Location = New System.Drawing.Point(314, 45)
        Me.txtServerGenShortVer.Name = "txtServerGenShortVer"
        Me.txtServerGenShortVer.ReadOnly = True
        Me.txtServerGenShortVer.Size = New System.Drawing.Size(52, 20)
        Me.txtServerGenShortVer.TabIndex = 8
        Me.txtServerGenShortVer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServerGenMaxPing
        '
        Me.txtServerGenMaxPing.Location = New System.Drawing.Point(300, 201)
        Me.txtServerGenMaxPing.MaxLength = 3
        Me.txtServerGenMaxPing.Name = "txtServerGenMaxPing"
        Me.txtServerGenMaxPing.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGenMaxPing.TabIndex = 10
        Me.txtServerGenMaxPing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServerGenMaxRate
        '
        Me.txtServerGenMaxRate.Location = New System.Drawing.Point(300, 227)
        Me.txtServerGenMaxRate.MaxLength = 6
        Me.txtServerGenMaxRate.Name = "txtServerGenMaxRate"
        Me.txtServerGenMaxRate.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGenMaxRate.TabIndex = 11
        Me.txtServerGenMaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServerGenMinPing
        '
        Me.txtServerGenMinPing.Location = New System.Drawing.Point(114, 201)
        Me.txtServerGenMinPing.MaxLength = 3
        Me.txtServerGenMinPing.Name = "txtServerGenMinPing"
        Me.txtServerGenMinPing.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGenMinPing.TabIndex = 12
        Me.txtServerGenMinPing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblServerGenHostName
        '
        Me.lblServerGenHostName.AutoSize = True
        Me.lblServerGenHostName.Location = New System.Drawing.Point(45, 22)
        Me.lblServerGenHostName.Name = "lblServerGenHostName"
        Me.lblServerGenHostName.Size = New System.Drawing.Size(63, 13)
        Me.lblServerGenHostName.TabIndex = 14
        Me.lblServerGenHostName.Text = "Host Name:"
        '
        'lblServerGenMap
        '
        Me.lblServerGenMap.AutoSize = True
        Me.lblServerGenMap.Location = New System.Drawing.Point(229, 74)
        Me.lblServerGenMap.Name = "lblServerGenMap"
        Me.lblServerGenMap.Size = New System.Drawing.Size(31, 13)
        Me.lblServerGenMap.TabIndex = 15
        Me.lblServerGenMap.Text = "Map:"
        '
        'lblServerGenAdmin
        '
        Me.lblServerGenAdmin.AutoSize = True
        Me.lblServerGenAdmin.Location = New System.Drawing.Point(69, 100)
        Me.lblServerGenAdmin.Name = "lblServerGenAdmin"
        Me.lblServerGenAdmin.Size = New System.Drawing.Size(39, 13)
        Me.lblServerGenAdmin.TabIndex = 16
        Me.lblServerGenAdmin.Text = "Admin:"
        '
        'lblServerGenEmail
        '
        Me.lblServerGenEmail.AutoSize = True
        Me.lblServerGenEmail.Location = New System.Drawing.Point(73, 126)
        Me.lblServerGenEmail.Name = "lblServerGenEmail"
        Me.lblServerGenEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblServerGenEmail.TabIndex = 17
        Me.lblServerGenEmail.Text = "Email:"
        '
        'lblServerGenTimeOut
        '
        Me.lblServerGenTimeOut.AutoSize = True
        Me.lblServerGenTimeOut.Location = New System.Drawing.Point(21, 257)
        Me.lblServerGenTimeOut.Name = "lblServerGenTimeOut"
        Me.lblServerGenTimeOut.Size = New System.Drawing.Size(87, 13)
        Me.lblServerGenTimeOut.TabIndex = 49
        Me.lblServerGenTimeOut.Text = "Server Time Out:"
        '
        'lblServerGenLocation
        '
        Me.lblServerGenLocation.AutoSize = True
        Me.lblServerGenLocation.Location = New System.Drawing.Point(57, 152)
        Me.lblServerGenLocation.Name = "lblServerGenLocation"
        Me.lblServerGenLocation.Size = New System.Drawing.Size(51, 13)
        Me.lblServerGenLocation.TabIndex = 18
        Me.lblServerGenLocation.Text = "Location:"
        '
        'txtServerGenTimeOut
        '
        Me.txtServerGenTimeOut.Location = New System.Drawing.Point(114, 253)
        Me.txtServerGenTimeOut.MaxLength = 4
        Me.txtServerGenTimeOut.Name = "txtServerGenTimeOut"
        Me.txtServerGenTimeOut.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGenTimeOut.TabIndex = 48
        Me.txtServerGenTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblServerGenWebAddress
        '
        Me.lblServerGenWebAddress.AutoSize = True
        Me.lblServerGenWebAddress.Location = New System.Drawing.Point(34, 178)
        Me.lblServerGenWebAddress.Name = "lblServerGenWebAddress"
        Me.lblServerGenWebAddress.Size = New System.Drawing.Size(74, 13)
        Me.lblServerGenWebAddress.TabIndex = 19
        Me.lblServerGenWebAddress.Text = "Web Address:"
        '
        'lblServerGenConnectTimeOut
        '
        Me.lblServerGenConnectTimeOut.AutoSize = True
        Me.lblServerGenConnectTimeOut.Location = New System.Drawing.Point(198, 256)
        Me.lblServerGenConnectTimeOut.Name = "lblServerGenConnectTimeOut"
        Me.lblServerGenConnectTimeOut.Size = New System.Drawing.Size(96, 13)
        Me.lblServerGenConnectTimeOut.TabIndex = 47
        Me.lblServerGenConnectTimeOut.Text = "Connect Time Out:"
        '
        'lblServerGenGameName
        '
        Me.lblServerGenGameName.AutoSize = True
        Me.lblServerGenGameName.Location = New System.Drawing.Point(39, 48)
        Me.lblServerGenGameName.Name = "lblServerGenGameName"
        Me.lblServerGenGameName.Size = New System.Drawing.Size(69, 13)
        Me.lblServerGenGameName.TabIndex = 20
        Me.lblServerGenGameName.Text = "Game Name:"
        '
        'txtServerGenConnectTimeOut
        '
        Me.txtServerGenConnectTimeOut.Location = New System.Drawing.Point(300, 253)
        Me.txtServerGenConnectTimeOut.MaxLength = 4
        Me.txtServerGenConnectTimeOut.Name = "txtServerGenConnectTimeOut"
        Me.txtServerGenConnectTimeOut.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGenConnectTimeOut.TabIndex = 46
        Me.txtServerGenConnectTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblServerGenShortVer
        '
        Me.lblServerGenShortVer.AutoSize = True
        Me.lblServerGenShortVer.Location = New System.Drawing.Point(263, 48)
        Me.lblServerGenShortVer.Name = "lblServerGenShortVer"
        Me.lblServerGenShortVer.Size = New System.Drawing.Size(45, 13)
        Me.lblServerGenShortVer.TabIndex = 21
        Me.lblServerGenShortVer.Text = "Version:"
        '
        'lblServerGenMaxPing
        '
        Me.lblServerGenMaxPing.AutoSize = True
        Me.lblServerGenMaxPing.Location = New System.Drawing.Point(240, 204)
        Me.lblServerGenMaxPing.Name = "lblServerGenMaxPing"
        Me.lblServerGenMaxPing.Size = New System.Drawing.Size(54, 13)
        Me.lblServerGenMaxPing.TabIndex = 23
        Me.lblServerGenMaxPing.Text = "Max Ping:"
        '
        'lblServerGenMaxRate
        '
        Me.lblServerGenMaxRate.AutoSize = True
        Me.lblServerGenMaxRate.Location = New System.Drawing.Point(238, 230)
        Me.lblServerGenMaxRate.Name = "lblServerGenMaxRate"
        Me.lblServerGenMaxRate.Size = New System.Drawing.Size(56, 13)
        Me.lblServerGenMaxRate.TabIndex = 24
        Me.lblServerGenMaxRate.Text = "Max Rate:"
        '
        'lblServerGenMinPing
        '
        Me.lblServerGenMinPing.AutoSize = True
        Me.lblServerGenMinPing.Location = New System.Drawing.Point(57, 204)
        Me.lblServerGenMinPing.Name = "lblServerGenMinPing"
        Me.lblServerGenMinPing.Size = New System.Drawing.Size(51, 13)
        Me.lblServerGenMinPing.TabIndex = 25
        Me.lblServerGenMinPing.Text = "Min Ping:"
        '
        'lblServerGenGameType
        '
        Me.lblServerGenGameType.AutoSize = True
        Me.lblServerGenGameType.Location = New System.Drawing.Point(43, 74)
        Me.lblServerGenGameType.Name = "lblServerGenGameType"
        Me.lblServerGenGameType.Size = New System.Drawing.Size(65, 13)
        Me.lblServerGenGameType.TabIndex = 28
        Me.lblServerGenGameType.Text = "Game Type:"
        '
        'txtServerGentTempBanDuration
        '
        Me.txtServerGentTempBanDuration.Location = New System.Drawing.Point(114, 279)
        Me.txtServerGentTempBanDuration.MaxLength = 6
        Me.txtServerGentTempBanDuration.Name = "txtServerGentTempBanDuration"
        Me.txtServerGentTempBanDuration.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGentTempBanDuration.TabIndex = 35
        Me.txtServerGentTempBanDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblServerGenReConnectLimit
        '
        Me.lblServerGenReConnectLimit.AutoSize = True
        Me.lblServerGenReConnectLimit.Location = New System.Drawing.Point(20, 230)
        Me.lblServerGenReConnectLimit.Name = "lblServerGenReConnectLimit"
        Me.lblServerGenReConnectLimit.Size = New System.Drawing.Size(88, 13)
        Me.lblServerGenReConnectLimit.TabIndex = 38
        Me.lblServerGenReConnectLimit.Text = "ReConnect Limit:"
        '
        'lclServerGenTempBanDuration
        '
        Me.lclServerGenTempBanDuration.AutoSize = True
        Me.lclServerGenTempBanDuration.Location = New System.Drawing.Point(6, 282)
        Me.lclServerGenTempBanDuration.Name = "lclServerGenTempBanDuration"
        Me.lclServerGenTempBanDuration.Size = New System.Drawing.Size(102, 13)
        Me.lclServerGenTempBanDuration.TabIndex = 36
        Me.lclServerGenTempBanDuration.Text = "Temp Ban Duration:"
        '
        'txtServerGenReConnectLimit
        '
        Me.txtServerGenReConnectLimit.Location = New System.Drawing.Point(114, 227)
        Me.txtServerGenReConnectLimit.MaxLength = 4
        Me.txtServerGenReConnectLimit.Name = "txtServerGenReConnectLimit"
        Me.txtServerGenReConnectLimit.Size = New System.Drawing.Size(66, 20)
        Me.txtServerGenReConnectLimit.TabIndex = 37
        Me.txtServerGenReConnectLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbServerGenPrivateClientPassword
        '
        Me.gbServerGenPrivateClientPassword.Controls.Add(Me.cmdServerGenPrivateClientPasswordClear)
        Me.gbServerGenPrivateClientPassword.Controls.Add(Me.txtServerGenPrivatePassword)
        Me.gbServerGenPrivateClientPassword.Controls.Add(Me.cmdServerGenPrivateClientPasswordSet)
        Me.gbServerGenPrivateClientPassword.Location = New System.Drawing.Point(6, 407)
        Me.gbServerGenPrivateClientPassword.Name = "gbServerGenPrivateClientPassword"
        Me.gbServerGenPrivateClientPassword.Size = New System.Drawing.Size(320, 68)
        Me.gbServerGenPrivateClientPassword.TabIndex = 68
        Me.gbServerGenPrivateClientPassword.TabStop = False
        Me.gbServerGenPrivateClientPassword.Text = "Private Client Password"
        '
        'cmdServerGenPrivateClientPasswordClear
        '
        Me.cmdServerGenPrivateClientPasswordClear.Image = Global.RconMax2.My.Resources.Resources.filenew
        Me.cmdServerGenPrivateClientPasswordClear.Location = New System.Drawing.Point(270, 19)
        Me.cmdServerGenPrivateClientPasswordClear.Name = "cmdServerGenPrivateClientPasswordClear"
        Me.cmdServerGenPrivateClientPasswordClear.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenPrivateClientPasswordClear.TabIndex = 67
        Me.cmdServerGenPrivateClientPasswordClear.UseVisualStyleBackColor = True
        '
        'txtServerGenPrivatePassword
        '
        Me.txtServerGenPrivatePassword.Location = New System.Drawing.Point(6, 30)
        Me.txtServerGenPrivatePassword.Name = "txtServerGenPrivatePassword"
        Me.txtServerGenPrivatePassword.Size = New System.Drawing.Size(212, 20)
        Me.txtServerGenPrivatePassword.TabIndex = 31
        '
        'cmdServerGenPrivateClientPasswordSet
        '
        Me.cmdServerGenPrivateClientPasswordSet.Image = Global.RconMax2.My.Resources.Resources.up
        Me.cmdServerGenPrivateClientPasswordSet.Location = New System.Drawing.Point(224, 19)
        Me.cmdServerGenPrivateClientPasswordSet.Name = "cmdServerGenPrivateClientPasswordSet"
        Me.cmdServerGenPrivateClientPasswordSet.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenPrivateClientPasswordSet.TabIndex = 66
        Me.cmdServerGenPrivateClientPasswordSet.UseVisualStyleBackColor = True
        '
        'gbServerGenServerPassword
        '
        Me.gbServerGenServerPassword.Controls.Add(Me.cmdServerGenServerPasswordClear)
        Me.gbServerGenServerPassword.Controls.Add(Me.txtServerGenServerPassword)
        Me.gbServerGenServerPassword.Controls.Add(Me.cmdServerGenServerPasswordSet)
        Me.gbServerGenServerPassword.Location = New System.Drawing.Point(6, 333)
        Me.gbServerGenServerPassword.Name = "gbServerGenServerPassword"
        Me.gbServerGenServerPassword.Size = New System.Drawing.Size(320, 68)
        Me.gbServerGenServerPassword.TabIndex = 67
        Me.gbServerGenServerPassword.TabStop = False
        Me.gbServerGenServerPassword.Text = "Server Password"
        '
        'cmdServerGenServerPasswordClear
        '
        Me.cmdServerGenServerPasswordClear.Image = Global.RconMax2.My.Resources.Resources.filenew
        Me.cmdServerGenServerPasswordClear.Location = New System.Drawing.Point(271, 19)
        Me.cmdServerGenServerPasswordClear.Name = "cmdServerGenServerPasswordClear"
        Me.cmdServerGenServerPasswordClear.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenServerPasswordClear.TabIndex = 66
        Me.cmdServerGenServerPasswordClear.UseVisualStyleBackColor = True
        '
        'txtServerGenServerPassword
        '
        Me.txtServerGenServerPassword.Location = New System.Drawing.Point(6, 30)
        Me.txtServerGenServerPassword.Name = "txtServerGenServerPassword"
        Me.txtServerGenServerPassword.Size = New System.Drawing.Size(212, 20)
        Me.txtServerGenServerPassword.TabIndex = 33
        '
        'cmdServerGenServerPasswordSet
        '
        Me.cmdServerGenServerPasswordSet.Image = Global.RconMax2.My.Resources.Resources.up
        Me.cmdServerGenServerPasswordSet.Location = New System.Drawing.Point(225, 19)
        Me.cmdServerGenServerPasswordSet.Name = "cmdServerGenServerPasswordSet"
        Me.cmdServerGenServerPasswordSet.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenServerPasswordSet.TabIndex = 65
        Me.cmdServerGenServerPasswordSet.UseVisualStyleBackColor = True
        '
        'gbServergenRestartServer
        '
        Me.gbServergenRestartServer.Controls.Add(Me.cmdServerGenRestartServer)
        Me.gbServergenRestartServer.Location = New System.Drawing.Point(617, 511)
        Me.gbServergenRestartServer.Name = "gbServergenRestartServer"
        Me.gbServergenRestartServer.Size = New System.Drawing.Size(137, 75)
        Me.gbServergenRestartServer.TabIndex = 54
        Me.gbServergenRestartServer.TabStop = False
        Me.gbServergenRestartServer.Text = "Restart Game Server"
        '
        'cmdServerGenRestartServer
        '
        Me.cmdServerGenRestartServer.BackColor = System.Drawing.Color.Silver
        Me.cmdServerGenRestartServer.Image = Global.RconMax2.My.Resources.Resources.restart
        Me.cmdServerGenRestartServer.Location = New System.Drawing.Point(46, 19)
        Me.cmdServerGenRestartServer.Name = "cmdServerGenRestartServer"
        Me.cmdServerGenRestartServer.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenRestartServer.TabIndex = 53
        Me.cmdServerGenRestartServer.UseVisualStyleBackColor = False
        '
        'cmdServerGenSend
        '
        Me.cmdServerGenSend.Image = Global.RconMax2.My.Resources.Resources.up
        Me.cmdServerGenSend.Location = New System.Drawing.Point(714, 19)
        Me.cmdServerGenSend.Name = "cmdServerGenSend"
        Me.cmdServerGenSend.Size = New System.Drawing.Size(40, 40)
        Me.cmdServerGenSend.TabIndex = 52
        Me.cmdServerGenSend.UseVisualStyleBackColor = True
        '
        'gbServerGenFriendlyFire
        '
        Me.gbServerGenFriendlyFire.BackColor = System.Drawing.SystemColors.Control
    End Sub
End Class
