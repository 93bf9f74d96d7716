Partial Class frmRconMax
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbPlayers.Controls.Add(Me.cmdPlayerKick)
        Me.gbPlayers.Controls.Add(Me.gpPlayerSendMessage)
        Me.gbPlayers.Controls.Add(Me.cmdPlayersGet)
        Me.gbPlayers.Controls.Add(Me.dgvPlayers)
        Me.gbPlayers.Location = New System.Drawing.Point(0, 3)
        Me.gbPlayers.Name = "gbPlayers"
        Me.gbPlayers.Size = New System.Drawing.Size(760, 592)
        Me.gbPlayers.TabIndex = 3
        Me.gbPlayers.TabStop = False
        Me.gbPlayers.Text = "Players"
        '
        'gbAutoPlayers
        '
        Me.gbAutoPlayers.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbAutoPlayers.Controls.Add(Me.lblPlayerListAutoUpdateInterval)
        Me.gbAutoPlayers.Controls.Add(Me.cmbPlayerListAutoUpdateInterval)
        Me.gbAutoPlayers.Controls.Add(Me.chkAutoUpdatePlayerList)
        Me.gbAutoPlayers.Location = New System.Drawing.Point(645, 516)
        Me.gbAutoPlayers.Name = "gbAutoPlayers"
        Me.gbAutoPlayers.Size = New System.Drawing.Size(109, 70)
        Me.gbAutoPlayers.TabIndex = 39
        Me.gbAutoPlayers.TabStop = False
        Me.gbAutoPlayers.Text = "Auto"
        '
        'lblPlayerListAutoUpdateInterval
        '
        Me.lblPlayerListAutoUpdateInterval.AutoSize = True
        Me.lblPlayerListAutoUpdateInterval.Location = New System.Drawing.Point(56, 46)
        Me.lblPlayerListAutoUpdateInterval.Name = "lblPlayerListAutoUpdateInterval"
        Me.lblPlayerListAutoUpdateInterval.Size = New System.Drawing.Size(42, 13)
        Me.lblPlayerListAutoUpdateInterval.TabIndex = 3
        Me.lblPlayerListAutoUpdateInterval.Text = "Interval"
        '
        'cmbPlayerListAutoUpdateInterval
        '
        Me.cmbPlayerListAutoUpdateInterval.FormattingEnabled = True
        Me.cmbPlayerListAutoUpdateInterval.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60"})
        Me.cmbPlayerListAutoUpdateInterval.Location = New System.Drawing.Point(6, 43)
        Me.cmbPlayerListAutoUpdateInterval.Name = "cmbPlayerListAutoUpdateInterval"
        Me.cmbPlayerListAutoUpdateInterval.Size = New System.Drawing.Size(44, 21)
        Me.cmbPlayerListAutoUpdateInterval.TabIndex = 2
        '
        'chkAutoUpdatePlayerList
        '
        Me.chkAutoUpdatePlayerList.AutoSize = True
        Me.chkAutoUpdatePlayerList.Location = New System.Drawing.Point(6, 20)
        Me.chkAutoUpdatePlayerList.Name = "chkAutoUpdatePlayerList"
        Me.chkAutoUpdatePlayerList.Size = New System.Drawing.Size(61, 17)
        Me.chkAutoUpdatePlayerList.TabIndex = 1
        Me.chkAutoUpdatePlayerList.Text = "Update"
        Me.chkAutoUpdatePlayerList.UseVisualStyleBackColor = True
        '
        'cmdPlayerUnBanPlayer
        '
        Me.cmdPlayerUnBanPlayer.Image = My.Resources.Resources.unban
        Me.cmdPlayerUnBanPlayer.Location = New System.Drawing.Point(714, 249)
        Me.cmdPlayerUnBanPlayer.Name = "cmdPlayerUnBanPlayer"
        Me.cmdPlayerUnBanPlayer.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayerUnBanPlayer.TabIndex = 38
        Me.cmdPlayerUnBanPlayer.UseVisualStyleBackColor = True
        '
        'cmdPlayerSave
        '
        Me.cmdPlayerSave.Image = My.Resources.Resources.save
        Me.cmdPlayerSave.Location = New System.Drawing.Point(714, 203)
        Me.cmdPlayerSave.Name = "cmdPlayerSave"
        Me.cmdPlayerSave.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayerSave.TabIndex = 37
        Me.cmdPlayerSave.UseVisualStyleBackColor = True
        '
        'chkPlayerFullDataRow
        '
        Me.chkPlayerFullDataRow.AutoSize = True
        Me.chkPlayerFullDataRow.Location = New System.Drawing.Point(681, 341)
        Me.chkPlayerFullDataRow.Name = "chkPlayerFullDataRow"
        Me.chkPlayerFullDataRow.Size = New System.Drawing.Size(68, 17)
        Me.chkPlayerFullDataRow.TabIndex = 36
        Me.chkPlayerFullDataRow.Text = "Full Data"
        Me.chkPlayerFullDataRow.UseVisualStyleBackColor = True
        '
        'chkPlayersGUID
        '
        Me.chkPlayersGUID.AutoSize = True
        Me.chkPlayersGUID.Location = New System.Drawing.Point(681, 318)
        Me.chkPlayersGUID.Name = "chkPlayersGUID"
        Me.chkPlayersGUID.Size = New System.Drawing.Size(53, 17)
        Me.chkPlayersGUID.TabIndex = 35
        Me.chkPlayersGUID.Text = "GUID"
        Me.chkPlayersGUID.UseVisualStyleBackColor = True
        '
        'chkPlayerNameNoColour
        '
        Me.chkPlayerNameNoColour.AutoSize = True
        Me.chkPlayerNameNoColour.Checked = True
        Me.chkPlayerNameNoColour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPlayerNameNoColour.Location = New System.Drawing.Point(681, 295)
        Me.chkPlayerNameNoColour.Name = "chkPlayerNameNoColour"
        Me.chkPlayerNameNoColour.Size = New System.Drawing.Size(73, 17)
        Me.chkPlayerNameNoColour.TabIndex = 34
        Me.chkPlayerNameNoColour.Text = "No Colour"
        Me.chkPlayerNameNoColour.UseVisualStyleBackColor = True
        '
        'cmdPlayerBan
        '
        Me.cmdPlayerBan.Image = CType(resources.GetObject("cmdPlayerBan.Image"), System.Drawing.Image)
        Me.cmdPlayerBan.Location = New System.Drawing.Point(714, 157)
        Me.cmdPlayerBan.Name = "cmdPlayerBan"
        Me.cmdPlayerBan.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayerBan.TabIndex = 32
        Me.cmdPlayerBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerTempBan
        '
        Me.cmdPlayerTempBan.Image = CType(resources.GetObject("cmdPlayerTempBan.Image"), System.Drawing.Image)
        Me.cmdPlayerTempBan.Location = New System.Drawing.Point(714, 111)
        Me.cmdPlayerTempBan.Name = "cmdPlayerTempBan"
        Me.cmdPlayerTempBan.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayerTempBan.TabIndex = 31
        Me.cmdPlayerTempBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerKick
        '
        Me.cmdPlayerKick.Image = My.Resources.Resources.kick
        Me.cmdPlayerKick.Location = New System.Drawing.Point(714, 65)
        Me.cmdPlayerKick.Name = "cmdPlayerKick"
        Me.cmdPlayerKick.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayerKick.TabIndex = 30
        Me.cmdPlayerKick.UseVisualStyleBackColor = True
        '
        'gpPlayerSendMessage
        '
        Me.gpPlayerSendMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gpPlayerSendMessage.Controls.Add(Me.chkPlayerMessageWhisper)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg7)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg6)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg5)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg4)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg3)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg2)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg1)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMsg0)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMessageEdit)
        Me.gpPlayerSendMessage.Controls.Add(Me.txtPlayerMessageText)
        Me.gpPlayerSendMessage.Controls.Add(Me.cmdPlayerMessageSend)
        Me.gpPlayerSendMessage.Location = New System.Drawing.Point(6, 475)
        Me.gpPlayerSendMessage.Name = "gpPlayerSendMessage"
        Me.gpPlayerSendMessage.Size = New System.Drawing.Size(633, 111)
        Me.gpPlayerSendMessage.TabIndex = 29
        Me.gpPlayerSendMessage.TabStop = False
        Me.gpPlayerSendMessage.Text = "Send Message"
        '
        'chkPlayerMessageWhisper
        '
        Me.chkPlayerMessageWhisper.AutoSize = True
        Me.chkPlayerMessageWhisper.Location = New System.Drawing.Point(430, 45)
        Me.chkPlayerMessageWhisper.Name = "chkPlayerMessageWhisper"
        Me.chkPlayerMessageWhisper.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.chkPlayerMessageWhisper.Size = New System.Drawing.Size(70, 19)
        Me.chkPlayerMessageWhisper.TabIndex = 65
        Me.chkPlayerMessageWhisper.Text = "Whisper"
        Me.chkPlayerMessageWhisper.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg7
        '
        Me.cmdPlayerMsg7.Location = New System.Drawing.Point(324, 74)
        Me.cmdPlayerMsg7.Name = "cmdPlayerMsg7"
        Me.cmdPlayerMsg7.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg7.TabIndex = 64
        Me.cmdPlayerMsg7.Text = "Msg8"
        Me.cmdPlayerMsg7.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg6
        '
        Me.cmdPlayerMsg6.Location = New System.Drawing.Point(218, 74)
        Me.cmdPlayerMsg6.Name = "cmdPlayerMsg6"
        Me.cmdPlayerMsg6.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg6.TabIndex = 63
        Me.cmdPlayerMsg6.Text = "Msg7"
        Me.cmdPlayerMsg6.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg5
        '
        Me.cmdPlayerMsg5.Location = New System.Drawing.Point(112, 74)
        Me.cmdPlayerMsg5.Name = "cmdPlayerMsg5"
        Me.cmdPlayerMsg5.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg5.TabIndex = 62
        Me.cmdPlayerMsg5.Text = "Msg6"
        Me.cmdPlayerMsg5.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg4
        '
        Me.cmdPlayerMsg4.Location = New System.Drawing.Point(6, 74)
        Me.cmdPlayerMsg4.Name = "cmdPlayerMsg4"
        Me.cmdPlayerMsg4.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg4.TabIndex = 61
        Me.cmdPlayerMsg4.Text = "Msg5"
        Me.cmdPlayerMsg4.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg3
        '
        Me.cmdPlayerMsg3.Location = New System.Drawing.Point(324, 45)
        Me.cmdPlayerMsg3.Name = "cmdPlayerMsg3"
        Me.cmdPlayerMsg3.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg3.TabIndex = 60
        Me.cmdPlayerMsg3.Text = "Msg4"
        Me.cmdPlayerMsg3.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg2
        '
        Me.cmdPlayerMsg2.Location = New System.Drawing.Point(218, 45)
        Me.cmdPlayerMsg2.Name = "cmdPlayerMsg2"
        Me.cmdPlayerMsg2.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg2.TabIndex = 59
        Me.cmdPlayerMsg2.Text = "Msg3"
        Me.cmdPlayerMsg2.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg1
        '
        Me.cmdPlayerMsg1.Location = New System.Drawing.Point(112, 45)
        Me.cmdPlayerMsg1.Name = "cmdPlayerMsg1"
        Me.cmdPlayerMsg1.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg1.TabIndex = 58
        Me.cmdPlayerMsg1.Text = "Msg2"
        Me.cmdPlayerMsg1.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg0
        '
        Me.cmdPlayerMsg0.Location = New System.Drawing.Point(6, 45)
        Me.cmdPlayerMsg0.Name = "cmdPlayerMsg0"
        Me.cmdPlayerMsg0.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg0.TabIndex = 57
        Me.cmdPlayerMsg0.Text = "Msg1"
        Me.cmdPlayerMsg0.UseVisualStyleBackColor = True
        '
        'cmdPlayerMessageEdit
        '
        Me.cmdPlayerMessageEdit.Image = My.Resources.Resources.edit
        Me.cmdPlayerMessageEdit.Location = New System.Drawing.Point(541, 45)
        Me.cmdPlayerMessageEdit.Name = "cmdPlayerMessageEdit"
        Me.cmdPlayerMessageEdit.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayerMessageEdit.TabIndex = 56
        Me.cmdPlayerMessageEdit.UseVisualStyleBackColor = True
        '
        'txtPlayerMessageText
        '
        Me.txtPlayerMessageText.Location = New System.Drawing.Point(6, 19)
        Me.txtPlayerMessageText.Name = "txtPlayerMessageText"
        Me.txtPlayerMessageText.Size = New System.Drawing.Size(621, 20)
        Me.txtPlayerMessageText.TabIndex = 54
        '
        'cmdPlayerMessageSend
        '
        Me.cmdPlayerMessageSend.Image = My.Resources.Resources.up
        Me.cmdPlayerMessageSend.Location = New System.Drawing.Point(587, 45)
        Me.cmdPlayerMessageSend.Name = "cmdPlayerMessageSend"
        Me.cmdPlayerMessageSend.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayerMessageSend.TabIndex = 53
        Me.cmdPlayerMessageSend.UseVisualStyleBackColor = True
        '
        'cmdPlayersGet
        '
        Me.cmdPlayersGet.Image = My.Resources.Resources.down
        Me.cmdPlayersGet.Location = New System.Drawing.Point(714, 19)
        Me.cmdPlayersGet.Name = "cmdPlayersGet"
        Me.cmdPlayersGet.Size = New System.Drawing.Size(40, 40)
        Me.cmdPlayersGet.TabIndex = 28
        Me.cmdPlayersGet.UseVisualStyleBackColor = True
        '
        'dgvPlayers
        '
        Me.dgvPlayers.AllowUserToAddRows = False
        Me.dgvPlayers.AllowUserToDeleteRows = False
        Me.dgvPlayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPlayers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPlayers.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPlayers.Location = New System.Drawing.Point(6, 19)
        Me.dgvPlayers.Name = "dgvPlayers"
        Me.dgvPlayers.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPlayers.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPlayers.Size = New System.Drawing.Size(669, 450)
        Me.dgvPlayers.TabIndex = 0
        '
        'tpLCM
        '
        Me.tpLCM.Controls.Add(Me.gbLCM)
        Me.tpLCM.Location = New System.Drawing.Point(4, 22)
        Me.tpLCM.Name = "tpLCM"
        Me.tpLCM.Size = New System.Drawing.Size(760, 595)
        Me.tpLCM.TabIndex = 6
        Me.tpLCM.Text = "LCM"
        Me.tpLCM.UseVisualStyleBackColor = True
        '
        'gbLCM
        '
        Me.gbLCM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLCM.Controls.Add(Me.cmdLcmPbKick)
        Me.gbLCM.Controls.Add(Me.cmdLcmPbScreenShotAll)
        Me.gbLCM.Controls.Add(Me.cmdLcmPbScreenShotPlayer)
        Me.gbLCM.Controls.Add(Me.cmdLcmPbBan)
        Me.gbLCM.Controls.Add(Me.cmdLcmTempBan)
        Me.gbLCM.Controls.Add(Me.cmdLcmBan)
        Me.gbLCM.Controls.Add(Me.cmdLcmKick)
        Me.gbLCM.Controls.Add(Me.txtLcmPbuconRowsProcessed)
        Me.gbLCM.Controls.Add(Me.scLcmData)
        Me.gbLCM.Controls.Add(Me.chkLcmMonitor)
        Me.gbLCM.Controls.Add(Me.cmdLcmStartPbucon)
        Me.gbLCM.Controls.Add(Me.gbLcmPlayerCount)
        Me.gbLCM.Controls.Add(Me.gbLcmQuickMessage)
        Me.gbLCM.Controls.Add(Me.gbMyIP)
        Me.gbLCM.Location = New System.Drawing.Point(0, 3)
        Me.gbLCM.Name = "gbLCM"
        Me.gbLCM.Size = New System.Drawing.Size(760, 592)
        Me.gbLCM.TabIndex = 4
        Me.gbLCM.TabStop = False
        Me.gbLCM.Text = "LCM"
        '
        'cmdLcmPbKick
        '
        Me.cmdLcmPbKick.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmPbKick.Location = New System.Drawing.Point(518, 19)
        Me.cmdLcmPbKick.Name = "cmdLcmPbKick"
        Me.cmdLcmPbKick.Size = New System.Drawing.Size(75, 23)
        Me.cmdLcmPbKick.TabIndex = 125
        Me.cmdLcmPbKick.Text = "PB Kick"
        Me.cmdLcmPbKick.UseVisualStyleBackColor = True
        '
        'cmdLcmPbScreenShotAll
        '
        Me.cmdLcmPbScreenShotAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmPbScreenShotAll.Location = New System.Drawing.Point(679, 48)
        Me.cmdLcmPbScreenShotAll.Name = "cmdLcmPbScreenShotAll"
        Me.cmdLcmPbScreenShotAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdLcmPbScreenShotAll.TabIndex = 124
        Me.cmdLcmPbScreenShotAll.Text = "PB SS ALL"
        Me.cmdLcmPbScreenShotAll.UseVisualStyleBackColor = True
        '
        'cmdLcmPbScreenShotPlayer
        '
        Me.cmdLcmPbScreenShotPlayer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmPbScreenShotPlayer.Location = New System.Drawing.Point(679, 19)
        Me.cmdLcmPbScreenShotPlayer.Name = "cmdLcmPbScreenShotPlayer"
        Me.cmdLcmPbScreenShotPlayer.Size = New System.Drawing.Size(75, 23)
        Me.cmdLcmPbScreenShotPlayer.TabIndex = 123
        Me.cmdLcmPbScreenShotPlayer.Text = "PB SS PLR"
        Me.cmdLcmPbScreenShotPlayer.UseVisualStyleBackColor = True
        '
        'cmdLcmPbBan
        '
        Me.cmdLcmPbBan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmPbBan.Location = New System.Drawing.Point(598, 19)
        Me.cmdLcmPbBan.Name = "cmdLcmPbBan"
        Me.cmdLcmPbBan.Size = New System.Drawing.Size(75, 23)
        Me.cmdLcmPbBan.TabIndex = 122
        Me.cmdLcmPbBan.Text = "PB Ban"
        Me.cmdLcmPbBan.UseVisualStyleBackColor = True
        '
        'cmdLcmTempBan
        '
        Me.cmdLcmTempBan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmTempBan.Location = New System.Drawing.Point(517, 48)
        Me.cmdLcmTempBan.Name = "cmdLcmTempBan"
        Me.cmdLcmTempBan.Size = New System.Drawing.Size(75, 23)
        Me.cmdLcmTempBan.TabIndex = 121
        Me.cmdLcmTempBan.Text = "Temp Ban"
        Me.cmdLcmTempBan.UseVisualStyleBackColor = True
        '
        'cmdLcmBan
        '
        Me.cmdLcmBan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmBan.Location = New System.Drawing.Point(598, 48)
        Me.cmdLcmBan.Name = "cmdLcmBan"
        Me.cmdLcmBan.Size = New System.Drawing.Size(75, 23)
        Me.cmdLcmBan.TabIndex = 120
        Me.cmdLcmBan.Text = "Ban"
        Me.cmdLcmBan.UseVisualStyleBackColor = True
        '
        'cmdLcmKick
        '
        Me.cmdLcmKick.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmKick.Location = New System.Drawing.Point(436, 48)
        Me.cmdLcmKick.Name = "cmdLcmKick"
        Me.cmdLcmKick.Size = New System.Drawing.Size(75, 23)
        Me.cmdLcmKick.TabIndex = 119
        Me.cmdLcmKick.Text = "Kick"
        Me.cmdLcmKick.UseVisualStyleBackColor = True
        '
        'txtLcmPbuconRowsProcessed
        '
        Me.txtLcmPbuconRowsProcessed.Location = New System.Drawing.Point(296, 19)
        Me.txtLcmPbuconRowsProcessed.Name = "txtLcmPbuconRowsProcessed"
        Me.txtLcmPbuconRowsProcessed.ReadOnly = True
        Me.txtLcmPbuconRowsProcessed.Size = New System.Drawing.Size(215, 20)
        Me.txtLcmPbuconRowsProcessed.TabIndex = 118
        Me.txtLcmPbuconRowsProcessed.Text = "0 / 0 / 0"
        Me.txtLcmPbuconRowsProcessed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLcmPbuconRowsProcessed.WordWrap = False
        '
        'scLcmData
        '
        Me.scLcmData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scLcmData.Location = New System.Drawing.Point(6, 77)
        Me.scLcmData.Name = "scLcmData"
        '
        'scLcmData.Panel1
        '
        Me.scLcmData.Panel1.Controls.Add(Me.gbLcmChatData)
        '
        'scLcmData.Panel2
        '
        Me.scLcmData.Panel2.Controls.Add(Me.gbLcmPlayerData)
        Me.scLcmData.Size = New System.Drawing.Size(748, 424)
        Me.scLcmData.SplitterDistance = 502
        Me.scLcmData.TabIndex = 117
        '
        'gbLcmChatData
        '
        Me.gbLcmChatData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLcmChatData.Controls.Add(Me.dgvLcmChatData)
        Me.gbLcmChatData.Location = New System.Drawing.Point(3, 3)
        Me.gbLcmChatData.Name = "gbLcmChatData"
        Me.gbLcmChatData.Size = New System.Drawing.Size(494, 418)
        Me.gbLcmChatData.TabIndex = 118
        Me.gbLcmChatData.TabStop = False
        Me.gbLcmChatData.Text = "LCM Chat Data"
        '
        'dgvLcmChatData
        '
        Me.dgvLcmChatData.AllowUserToAddRows = False
        Me.dgvLcmChatData.AllowUserToDeleteRows = False
        Me.dgvLcmChatData.AllowUserToOrderColumns = True
        Me.dgvLcmChatData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLcmChatData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvLcmChatData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLcmChatData.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvLcmChatData.Location = New System.Drawing.Point(6, 19)
        Me.dgvLcmChatData.Name = "dgvLcmChatData"
        Me.dgvLcmChatData.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLcmChatData.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvLcmChatData.Size = New System.Drawing.Size(482, 393)
        Me.dgvLcmChatData.TabIndex = 114
        '
        'gbLcmPlayerData
        '
        Me.gbLcmPlayerData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLcmPlayerData.Controls.Add(Me.dgvLcmPlayers)
        Me.gbLcmPlayerData.Location = New System.Drawing.Point(3, 3)
        Me.gbLcmPlayerData.Name = "gbLcmPlayerData"
        Me.gbLcmPlayerData.Size = New System.Drawing.Size(233, 418)
        Me.gbLcmPlayerData.TabIndex = 119
        Me.gbLcmPlayerData.TabStop = False
        Me.gbLcmPlayerData.Text = "LCM Players"
        '
        'dgvLcmPlayers
        '
        Me.dgvLcmPlayers.AllowUserToAddRows = False
        Me.dgvLcmPlayers.AllowUserToDeleteRows = False
        Me.dgvLcmPlayers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLcmPlayers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvLcmPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLcmPlayers.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvLcmPlayers.Location = New System.Drawing.Point(6, 19)
        Me.dgvLcmPlayers.MultiSelect = False
        Me.dgvLcmPlayers.Name = "dgvLcmPlayers"
        Me.dgvLcmPlayers.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLcmPlayers.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvLcmPlayers.Size = New System.Drawing.Size(221, 393)
        Me.dgvLcmPlayers.TabIndex = 115
        '
        'chkLcmMonitor
        '
        Me.chkLcmMonitor.AutoSize = True
        Me.chkLcmMonitor.Location = New System.Drawing.Point(296, 45)
        Me.chkLcmMonitor.Name = "chkLcmMonitor"
        Me.chkLcmMonitor.Size = New System.Drawing.Size(61, 17)
        Me.chkLcmMonitor.TabIndex = 116
        Me.chkLcmMonitor.Text = "Monitor"
        Me.chkLcmMonitor.UseVisualStyleBackColor = True
        '
        'cmdLcmStartPbucon
        '
        Me.cmdLcmStartPbucon.Image = My.Resources.Resources.startup
        Me.cmdLcmStartPbucon.Location = New System.Drawing.Point(250, 29)
        Me.cmdLcmStartPbucon.Name = "cmdLcmStartPbucon"
        Me.cmdLcmStartPbucon.Size = New System.Drawing.Size(40, 40)
        Me.cmdLcmStartPbucon.TabIndex = 113
        Me.cmdLcmStartPbucon.UseVisualStyleBackColor = True
        '
        'gbLcmPlayerCount
        '
        Me.gbLcmPlayerCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLcmPlayerCount.Controls.Add(Me.lblLcmPlayersInList)
        Me.gbLcmPlayerCount.Controls.Add(Me.chkPbListUpdates)
        Me.gbLcmPlayerCount.Controls.Add(Me.lblPbNextRefresh)
        Me.gbLcmPlayerCount.Controls.Add(Me.pbLcmAdditionalPlayersUpdates)
        Me.gbLcmPlayerCount.Location = New System.Drawing.Point(509, 507)
        Me.gbLcmPlayerCount.Name = "gbLcmPlayerCount"
        Me.gbLcmPlayerCount.Size = New System.Drawing.Size(245, 79)
        Me.gbLcmPlayerCount.TabIndex = 112
        Me.gbLcmPlayerCount.TabStop = False
        '
        'lblLcmPlayersInList
        '
        Me.lblLcmPlayersInList.Location = New System.Drawing.Point(175, 16)
        Me.lblLcmPlayersInList.Name = "lblLcmPlayersInList"
        Me.lblLcmPlayersInList.Size = New System.Drawing.Size(64, 60)
        Me.lblLcmPlayersInList.TabIndex = 0
        Me.lblLcmPlayersInList.Text = "Players" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        Me.lblLcmPlayersInList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPbListUpdates
        '
        Me.chkPbListUpdates.AutoSize = True
        Me.chkPbListUpdates.Location = New System.Drawing.Point(6, 16)
        Me.chkPbListUpdates.Name = "chkPbListUpdates"
        Me.chkPbListUpdates.Size = New System.Drawing.Size(147, 17)
        Me.chkPbListUpdates.TabIndex = 111
        Me.chkPbListUpdates.Text = "Additional Player Updates"
        Me.chkPbListUpdates.UseVisualStyleBackColor = True
        '
        'lblPbNextRefresh
        '
        Me.lblPbNextRefresh.AutoSize = True
        Me.lblPbNextRefresh.Location = New System.Drawing.Point(6, 44)
        Me.lblPbNextRefresh.Name = "lblPbNextRefresh"
        Me.lblPbNextRefresh.Size = New System.Drawing.Size(72, 13)
        Me.lblPbNextRefresh.TabIndex = 110
        Me.lblPbNextRefresh.Text = "Next Refresh:"
        '
        'pbLcmAdditionalPlayersUpdates
        '
        Me.pbLcmAdditionalPlayersUpdates.ForeColor = System.Drawing.Color.LawnGreen
        Me.pbLcmAdditionalPlayersUpdates.Location = New System.Drawing.Point(6, 60)
        Me.pbLcmAdditionalPlayersUpdates.Maximum = 60
        Me.pbLcmAdditionalPlayersUpdates.Minimum = 1
        Me.pbLcmAdditionalPlayersUpdates.Name = "pbLcmAdditionalPlayersUpdates"
        Me.pbLcmAdditionalPlayersUpdates.Size = New System.Drawing.Size(152, 13)
        Me.pbLcmAdditionalPlayersUpdates.Step = 1
        Me.pbLcmAdditionalPlayersUpdates.TabIndex = 109
        Me.pbLcmAdditionalPlayersUpdates.Value = 1
        '
        'gbLcmQuickMessage
        '
        Me.gbLcmQuickMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdLcmQuickMessageClear)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagOdd)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagWhite)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagGrey)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdLcmQuickMessageSend)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageCyan)
        Me.gbLcmQuickMessage.Controls.Add(Me.chkLcmWhisper)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagePink)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageBlue)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageGreen)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageYellow)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageBlack)
        Me.gbLcmQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageRed)
        Me.gbLcmQuickMessage.Controls.Add(Me.txtLcmMessagesQuickMessage)
        Me.gbLcmQuickMessage.Location = New System.Drawing.Point(6, 507)
        Me.gbLcmQuickMessage.Name = "gbLcmQuickMessage"
        Me.gbLcmQuickMessage.Size = New System.Drawing.Size(497, 79)
        Me.gbLcmQuickMessage.TabIndex = 111
        Me.gbLcmQuickMessage.TabStop = False
        Me.gbLcmQuickMessage.Text = "Quick Message"
        '
        'cmdLcmQuickMessageClear
        '
        Me.cmdLcmQuickMessageClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmQuickMessageClear.Image = My.Resources.Resources.filenew
        Me.cmdLcmQuickMessageClear.Location = New System.Drawing.Point(405, 33)
        Me.cmdLcmQuickMessageClear.Name = "cmdLcmQuickMessageClear"
        Me.cmdLcmQuickMessageClear.Size = New System.Drawing.Size(40, 40)
        Me.cmdLcmQuickMessageClear.TabIndex = 12
        Me.cmdLcmQuickMessageClear.UseVisualStyleBackColor = True
        '
        'cmdMessagesQuickMessagOdd
        '
        Me.cmdMessagesQuickMessagOdd.BackColor = System.Drawing.Color.RosyBrown
        Me.cmdMessagesQuickMessagOdd.Location = New System.Drawing.Point(348, 47)
        Me.cmdMessagesQuickMessagOdd.Name = "cmdMessagesQuickMessagOdd"
        Me.cmdMessagesQuickMessagOdd.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagOdd.TabIndex = 11
        Me.cmdMessagesQuickMessagOdd.Text = "^9"
        Me.cmdMessagesQuickMessagOdd.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessagWhite
        '
        Me.cmdMessagesQuickMessagWhite.BackColor = System.Drawing.Color.White
        Me.cmdMessagesQuickMessagWhite.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessagWhite.Location = New System.Drawing.Point(272, 48)
        Me.cmdMessagesQuickMessagWhite.Name = "cmdMessagesQuickMessagWhite"
        Me.cmdMessagesQuickMessagWhite.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagWhite.TabIndex = 10
        Me.cmdMessagesQuickMessagWhite.Text = "^7"
        Me.cmdMessagesQuickMessagWhite.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessagGrey
        '
        Me.cmdMessagesQuickMessagGrey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMessagesQuickMessagGrey.Location = New System.Drawing.Point(310, 47)
        Me.cmdMessagesQuickMessagGrey.Name = "cmdMessagesQuickMessagGrey"
        Me.cmdMessagesQuickMessagGrey.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagGrey.TabIndex = 9
        Me.cmdMessagesQuickMessagGrey.Text = "^8"
        Me.cmdMessagesQuickMessagGrey.UseVisualStyleBackColor = False
        '
        'cmdLcmQuickMessageSend
        '
        Me.cmdLcmQuickMessageSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmQuickMessageSend.Image = My.Resources.Resources.up
        Me.cmdLcmQuickMessageSend.Location = New System.Drawing.Point(451, 33)
        Me.cmdLcmQuickMessageSend.Name = "cmdLcmQuickMessageSend"
        Me.cmdLcmQuickMessageSend.Size = New System.Drawing.Size(40, 40)
        Me.cmdLcmQuickMessageSend.TabIndex = 0
        Me.cmdLcmQuickMessageSend.UseVisualStyleBackColor = True
        '
        'cmdMessagesQuickMessageCyan
        '
        Me.cmdMessagesQuickMessageCyan.BackColor = System.Drawing.Color.Cyan
        Me.cmdMessagesQuickMessageCyan.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessageCyan.Location = New System.Drawing.Point(196, 48)
        Me.cmdMessagesQuickMessageCyan.Name = "cmdMessagesQuickMessageCyan"
        Me.cmdMessagesQuickMessageCyan.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageCyan.TabIndex = 8
        Me.cmdMessagesQuickMessageCyan.Text = "^5"
        Me.cmdMessagesQuickMessageCyan.UseVisualStyleBackColor = False
        '
        'chkLcmWhisper
        '
        Me.chkLcmWhisper.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLcmWhisper.AutoSize = True
        Me.chkLcmWhisper.BackColor = System.Drawing.SystemColors.Control
        Me.chkLcmWhisper.Location = New System.Drawing.Point(405, 8)
        Me.chkLcmWhisper.Name = "chkLcmWhisper"
        Me.chkLcmWhisper.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.chkLcmWhisper.Size = New System.Drawing.Size(70, 19)
        Me.chkLcmWhisper.TabIndex = 110
        Me.chkLcmWhisper.Text = "Whisper"
        Me.chkLcmWhisper.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessagePink
        '
        Me.cmdMessagesQuickMessagePink.BackColor = System.Drawing.Color.Fuchsia
        Me.cmdMessagesQuickMessagePink.Location = New System.Drawing.Point(234, 47)
        Me.cmdMessagesQuickMessagePink.Name = "cmdMessagesQuickMessagePink"
        Me.cmdMessagesQuickMessagePink.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagePink.TabIndex = 7
        Me.cmdMessagesQuickMessagePink.Text = "^6"
        Me.cmdMessagesQuickMessagePink.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageBlue
        '
        Me.cmdMessagesQuickMessageBlue.BackColor = System.Drawing.Color.Blue
        Me.cmdMessagesQuickMessageBlue.Location = New System.Drawing.Point(158, 47)
        Me.cmdMessagesQuickMessageBlue.Name = "cmdMessagesQuickMessageBlue"
        Me.cmdMessagesQuickMessageBlue.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageBlue.TabIndex = 6
        Me.cmdMessagesQuickMessageBlue.Text = "^4"
        Me.cmdMessagesQuickMessageBlue.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageGreen
        '
        Me.cmdMessagesQuickMessageGreen.BackColor = System.Drawing.Color.Lime
        Me.cmdMessagesQuickMessageGreen.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessageGreen.Location = New System.Drawing.Point(82, 47)
        Me.cmdMessagesQuickMessageGreen.Name = "cmdMessagesQuickMessageGreen"
        Me.cmdMessagesQuickMessageGreen.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageGreen.TabIndex = 5
        Me.cmdMessagesQuickMessageGreen.Text = "^2"
        Me.cmdMessagesQuickMessageGreen.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageYellow
        '
        Me.cmdMessagesQuickMessageYellow.BackColor = System.Drawing.Color.Yellow
        Me.cmdMessagesQuickMessageYellow.Location = New System.Drawing.Point(120, 47)
        Me.cmdMessagesQuickMessageYellow.Name = "cmdMessagesQuickMessageYellow"
        Me.cmdMessagesQuickMessageYellow.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageYellow.TabIndex = 4
        Me.cmdMessagesQuickMessageYellow.Text = "^3"
        Me.cmdMessagesQuickMessageYellow.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageBlack
        '
        Me.cmdMessagesQuickMessageBlack.BackColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessageBlack.ForeColor = System.Drawing.Color.White
        Me.cmdMessagesQuickMessageBlack.Location = New System.Drawing.Point(6, 47)
        Me.cmdMessagesQuickMessageBlack.Name = "cmdMessagesQuickMessageBlack"
        Me.cmdMessagesQuickMessageBlack.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageBlack.TabIndex = 3
        Me.cmdMessagesQuickMessageBlack.Text = "^0"
        Me.cmdMessagesQuickMessageBlack.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageRed
        '
        Me.cmdMessagesQuickMessageRed.BackColor = System.Drawing.Color.Red
        Me.cmdMessagesQuickMessageRed.Location = New System.Drawing.Point(44, 47)
        Me.cmdMessagesQuickMessageRed.Name = "cmdMessagesQuickMessageRed"
        Me.cmdMessagesQuickMessageRed.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageRed.TabIndex = 2
        Me.cmdMessagesQuickMessageRed.Text = "^1"
        Me.cmdMessagesQuickMessageRed.UseVisualStyleBackColor = False
        '
        'txtLcmMessagesQuickMessage
        '
        Me.txtLcmMessagesQuickMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLcmMessagesQuickMessage.Location = New System.Drawing.Point(6, 20)
        Me.txtLcmMessagesQuickMessage.Name = "txtLcmMessagesQuickMessage"
        Me.txtLcmMessagesQuickMessage.Size = New System.Drawing.Size(394, 20)
        Me.txtLcmMessagesQuickMessage.TabIndex = 1
        '
        'gbMyIP
        '
        Me.gbMyIP.Controls.Add(Me.Label104)
        Me.gbMyIP.Controls.Add(Me.txtLcmMyPort)
        Me.gbMyIP.Controls.Add(Me.Label103)
        Me.gbMyIP.Controls.Add(Me.txtLcmMyIP)
        Me.gbMyIP.Location = New System.Drawing.Point(6, 19)
        Me.gbMyIP.Name = "gbMyIP"
        Me.gbMyIP.Size = New System.Drawing.Size(238, 52)
        Me.gbMyIP.TabIndex = 77
        Me.gbMyIP.TabStop = False
        Me.gbMyIP.Text = "My IP and Port"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(6, 24)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(20, 13)
        Me.Label104.TabIndex = 79
        Me.Label104.Text = "IP:"
        '
        'txtLcmMyPort
        '
        Me.txtLcmMyPort.Enabled = False
        Me.txtLcmMyPort.Location = New System.Drawing.Point(173, 21)
        Me.txtLcmMyPort.Name = "txtLcmMyPort"
        Me.txtLcmMyPort.Size = New System.Drawing.Size(55, 20)
        Me.txtLcmMyPort.TabIndex = 77
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(138, 24)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(29, 13)
        Me.Label103.TabIndex = 78
        Me.Label103.Text = "Port:"
        '
        'txtLcmMyIP
        '
        Me.txtLcmMyIP.Location = New System.Drawing.Point(32, 21)
        Me.txtLcmMyIP.Name = "txtLcmMyIP"
        Me.txtLcmMyIP.Size = New System.Drawing.Size(100, 20)
        Me.txtLcmMyIP.TabIndex = 38
        '
        'tpLcmWords
        '
        Me.tpLcmWords.Controls.Add(Me.gbLcmGoodWords)
        Me.tpLcmWords.Controls.Add(Me.gbLcmBadWords)
        Me.tpLcmWords.Location = New System.Drawing.Point(4, 22)
        Me.tpLcmWords.Name = "tpLcmWords"
        Me.tpLcmWords.Size = New System.Drawing.Size(760, 595)
        Me.tpLcmWords.TabIndex = 9
        Me.tpLcmWords.Text = "LCM Words"
        Me.tpLcmWords.UseVisualStyleBackColor = True
        '
        'gbLcmGoodWords
        '
        Me.gbLcmGoodWords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbLcmGoodWords.Controls.Add(Me.cmdLcmGoodWordsReload)
        Me.gbLcmGoodWords.Controls.Add(Me.cmdLcmGoodWordsSave)
        Me.gbLcmGoodWords.Controls.Add(Me.txtLcmGoodWords)
        Me.gbLcmGoodWords.Location = New System.Drawing.Point(383, 3)
        Me.gbLcmGoodWords.Name = "gbLcmGoodWords"
        Me.gbLcmGoodWords.Size = New System.Drawing.Size(377, 592)
        Me.gbLcmGoodWords.TabIndex = 1
        Me.gbLcmGoodWords.TabStop = False
        Me.gbLcmGoodWords.Text = "Good Words"
        '
        'cmdLcmGoodWordsReload
        '
        Me.cmdLcmGoodWordsReload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmGoodWordsReload.Image = My.Resources.Resources.restart
        Me.cmdLcmGoodWordsReload.Location = New System.Drawing.Point(285, 546)
        Me.cmdLcmGoodWordsReload.Name = "cmdLcmGoodWordsReload"
        Me.cmdLcmGoodWordsReload.Size = New System.Drawing.Size(40, 40)
        Me.cmdLcmGoodWordsReload.TabIndex = 40
        Me.cmdLcmGoodWordsReload.UseVisualStyleBackColor = True
        '
        'cmdLcmGoodWordsSave
        '
        Me.cmdLcmGoodWordsSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmGoodWordsSave.Image = My.Resources.Resources.save
        Me.cmdLcmGoodWordsSave.Location = New System.Drawing.Point(331, 546)
        Me.cmdLcmGoodWordsSave.Name = "cmdLcmGoodWordsSave"
        Me.cmdLcmGoodWordsSave.Size = New System.Drawing.Size(40, 40)
        Me.cmdLcmGoodWordsSave.TabIndex = 39
        Me.cmdLcmGoodWordsSave.UseVisualStyleBackColor = True
        '
        'txtLcmGoodWords
        '
        Me.txtLcmGoodWords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtLcmGoodWords.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLcmGoodWords.Location = New System.Drawing.Point(6, 19)
        Me.txtLcmGoodWords.Multiline = True
        Me.txtLcmGoodWords.Name = "txtLcmGoodWords"
        Me.txtLcmGoodWords.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLcmGoodWords.Size = New System.Drawing.Size(362, 514)
        Me.txtLcmGoodWords.TabIndex = 1
        Me.txtLcmGoodWords.WordWrap = False
        '
        'gbLcmBadWords
        '
        Me.gbLcmBadWords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbLcmBadWords.Controls.Add(Me.cmdLcmBadWordsReload)
        Me.gbLcmBadWords.Controls.Add(Me.cmdLcmBadWordsSave)
        Me.gbLcmBadWords.Controls.Add(Me.txtLcmBadWords)
        Me.gbLcmBadWords.Location = New System.Drawing.Point(0, 3)
        Me.gbLcmBadWords.Name = "gbLcmBadWords"
        Me.gbLcmBadWords.Size = New System.Drawing.Size(377, 592)
        Me.gbLcmBadWords.TabIndex = 0
        Me.gbLcmBadWords.TabStop = False
        Me.gbLcmBadWords.Text = "Bad Words"
        '
        'cmdLcmBadWordsReload
        '
        Me.cmdLcmBadWordsReload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmBadWordsReload.Image = My.Resources.Resources.restart
        Me.cmdLcmBadWordsReload.Location = New System.Drawing.Point(285, 546)
        Me.cmdLcmBadWordsReload.Name = "cmdLcmBadWordsReload"
        Me.cmdLcmBadWordsReload.Size = New System.Drawing.Size(40, 40)
        Me.cmdLcmBadWordsReload.TabIndex = 39
        Me.cmdLcmBadWordsReload.UseVisualStyleBackColor = True
        '
        'cmdLcmBadWordsSave
        '
        Me.cmdLcmBadWordsSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLcmBadWordsSave.Image = My.Resources.Resources.save
        Me.cmdLcmBadWordsSave.Location = New System.Drawing.Point(331, 546)
        Me.cmdLcmBadWordsSave.Name = "cmdLcmBadWordsSave"
        Me.cmdLcmBadWordsSave.Size = New System.Drawing.Size(40, 40)
        Me.cmdLcmBadWordsSave.TabIndex = 38
        Me.cmdLcmBadWordsSave.UseVisualStyleBackColor = True
        '
        'txtLcmBadWords
        '
        Me.txtLcmBadWords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtLcmBadWords.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLcmBadWords.Location = New System.Drawing.Point(6, 19)
        Me.txtLcmBadWords.Multiline = True
        Me.txtLcmBadWords.Name = "txtLcmBadWords"
        Me.txtLcmBadWords.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLcmBadWords.Size = New System.Drawing.Size(362, 514)
        Me.txtLcmBadWords.TabIndex = 0
        Me.txtLcmBadWords.WordWrap = False
        '
        'tpLcmSettings
        '
        Me.tpLcmSettings.Controls.Add(Me.gbLcmSettings)
        Me.tpLcmSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpLcmSettings.Name = "tpLcmSettings"
    End Sub
#End Region
End Class
