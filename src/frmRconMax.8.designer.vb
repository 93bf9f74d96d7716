Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        Me.txtSystemAdminPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(43)
        Me.txtSystemAdminPassword.Size = New System.Drawing.Size(100, 20)
        Me.txtSystemAdminPassword.TabIndex = 7
        Me.txtAdminMessagesSelectedMessages.Location = New System.Drawing.Point(368, 19)
        Me.txtAdminMessagesSelectedMessages.Multiline = True
        Me.txtAdminMessagesSelectedMessages.Name = "txtAdminMessagesSelectedMessages"
        Me.txtAdminMessagesSelectedMessages.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAdminMessagesSelectedMessages.Size = New System.Drawing.Size(386, 60)
        Me.txtAdminMessagesSelectedMessages.TabIndex = 6
        Me.txtAdminMessagesSelectedMessages.Visible = False
        Me.cmdSystemAdminMessageClear.Location = New System.Drawing.Point(287, 55)
        Me.cmdSystemAdminMessageClear.Name = "cmdSystemAdminMessageClear"
        Me.cmdSystemAdminMessageClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdSystemAdminMessageClear.TabIndex = 5
        Me.cmdSystemAdminMessageClear.Text = "Clear List"
        Me.cmdSystemAdminMessageClear.UseVisualStyleBackColor = True
        Me.cmdSystemAdminMessageClear.Visible = False
        Me.lbAdminMessages.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbAdminMessages.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAdminMessages.FormattingEnabled = True
        Me.lbAdminMessages.ItemHeight = 14
        Me.lbAdminMessages.Location = New System.Drawing.Point(6, 84)
        Me.lbAdminMessages.Name = "lbAdminMessages"
        Me.lbAdminMessages.ScrollAlwaysVisible = True
        Me.lbAdminMessages.Size = New System.Drawing.Size(748, 494)
        Me.lbAdminMessages.TabIndex = 2
        Me.lbAdminMessages.Visible = False
        Me.chkSystemShowMessages.AutoSize = True
        Me.chkSystemShowMessages.Location = New System.Drawing.Point(221, 19)
        Me.chkSystemShowMessages.Name = "chkSystemShowMessages"
        Me.chkSystemShowMessages.Size = New System.Drawing.Size(141, 17)
        Me.chkSystemShowMessages.TabIndex = 1
        Me.chkSystemShowMessages.Text = "Show System Messages"
        Me.chkSystemShowMessages.UseVisualStyleBackColor = True
        Me.chkSystemShowMessages.Visible = False
        Me.tmrRxData.Enabled = True
        Me.tmrRxData.Interval = 1000
        Me.NotifyIconMax.BalloonTipText = "RconMax"
        Me.NotifyIconMax.BalloonTipTitle = "RconMax"
        Me.NotifyIconMax.ContextMenuStrip = Me.MenuCtxtNotify
        Me.NotifyIconMax.Icon = CType(resources.GetObject("NotifyIconMax.Icon"), System.Drawing.Icon)
        Me.NotifyIconMax.Text = "RconMax"
        Me.NotifyIconMax.Visible = True
        Me.MenuCtxtNotify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuNotifyRestore, Me.menuNotifyExit, Me.ToolStripSeparator1, Me.menuNotifyForum, Me.menuNotifyWiki})
        Me.MenuCtxtNotify.Name = "MenuCtxtNotify"
        Me.MenuCtxtNotify.Size = New System.Drawing.Size(144, 98)
        Me.menuNotifyRestore.Name = "menuNotifyRestore"
        Me.menuNotifyRestore.Size = New System.Drawing.Size(143, 22)
        Me.menuNotifyRestore.Text = "Restore"
        Me.menuNotifyExit.Name = "menuNotifyExit"
        Me.menuNotifyExit.Size = New System.Drawing.Size(143, 22)
        Me.menuNotifyExit.Text = "Exit"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(140, 6)
        Me.menuNotifyForum.Name = "menuNotifyForum"
        Me.menuNotifyForum.Size = New System.Drawing.Size(143, 22)
        Me.menuNotifyForum.Text = "Support Forum"
        Me.menuNotifyWiki.Name = "menuNotifyWiki"
        Me.menuNotifyWiki.Size = New System.Drawing.Size(143, 22)
        Me.menuNotifyWiki.Text = "Wiki"
        Me.tmrPlayerUpdate.Interval = 10000
        Me.tmrLCM.Interval = 1000
        Me.FtpController1.CloseEventSource = Me.cmdFtpClose
        Me.FtpController1.ConnectEventSource = Me.cmdFtpConnect
        Me.FtpController1.Connection = Me.ExFTPConnection1
        Me.FtpController1.LoadDialog.DefaultExt = "ftp"
        Me.FtpController1.LoadDialog.Filter = "FTP Files (*.ftp)|*.ftp|All Files (*.*)|*.*"
        Me.FtpController1.LoadDialog.Title = "Load FTP Server Details"
        Me.FtpController1.LoadEventSource = Me.cmdFtpLoad
        Me.FtpController1.ParentForm = Me
        Me.FtpController1.RefreshEventSource = Me.cmdFtpRefresh
        Me.FtpController1.SaveDialog.DefaultExt = "ftp"
        Me.FtpController1.SaveDialog.Filter = "FTP Files (*.ftp)|*.ftp|All Files (*.*)|*.*"
        Me.FtpController1.SaveDialog.Title = "Save FTP Server Details"
        Me.FtpController1.SaveEventSource = Me.cmdFtpSave
        Me.FtpController1.StopEventSource = Me.cmdFtpStop
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 673)
        Me.Controls.Add(Me.tcMax)
        Me.Controls.Add(Me.ssMax)
        Me.Controls.Add(Me.msMax)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.msMax
        Me.MinimumSize = New System.Drawing.Size(800, 700)
        Me.Name = "frmRconMax"
        Me.Text = "RconMax"
        Me.msMax.ResumeLayout(False)
        Me.msMax.PerformLayout()
        Me.ssMax.ResumeLayout(False)
        Me.ssMax.PerformLayout()
        Me.tcMax.ResumeLayout(False)
        Me.tpConnect.ResumeLayout(False)
        Me.scConnect.Panel1.ResumeLayout(False)
        Me.scConnect.Panel2.ResumeLayout(False)
        Me.scConnect.ResumeLayout(False)
        Me.gbConnect.ResumeLayout(False)
        CType(Me.pbConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbConnectMyServers.ResumeLayout(False)
        Me.gbConnectSendCommand.ResumeLayout(False)
        Me.gbConnectSendCommand.PerformLayout()
        Me.tpServerGeneral.ResumeLayout(False)
        Me.gbServerGeneral.ResumeLayout(False)
        Me.gbPunkBuster.ResumeLayout(False)
        Me.gbPunkBuster.PerformLayout()
        Me.gbServerGenClients.ResumeLayout(False)
        Me.gbServerGenClients.PerformLayout()
        Me.gbServerGenMisc.ResumeLayout(False)
        Me.gbServerGenMisc.PerformLayout()
        Me.gbServerGenGeneralInfo.ResumeLayout(False)
        Me.gbServerGenGeneralInfo.PerformLayout()
        Me.gbServerGenPrivateClientPassword.ResumeLayout(False)
        Me.gbServerGenPrivateClientPassword.PerformLayout()
        Me.gbServerGenServerPassword.ResumeLayout(False)
        Me.gbServerGenServerPassword.PerformLayout()
        Me.gbServergenRestartServer.ResumeLayout(False)
        Me.gbServerGenFriendlyFire.ResumeLayout(False)
        Me.gbServerGenFriendlyFire.PerformLayout()
        Me.gbServerGenSpectate.ResumeLayout(False)
        Me.gbServerGenSpectate.PerformLayout()
        Me.tpMaps.ResumeLayout(False)
        Me.gbMaps.ResumeLayout(False)
        Me.gbMapRotation.ResumeLayout(False)
        Me.gmMapsRotationSize.ResumeLayout(False)
        Me.gmMapsRotationSize.PerformLayout()
        Me.gbMapsAnnounce.ResumeLayout(False)
        Me.gbMapsAnnounce.PerformLayout()
        CType(Me.dgvMapsRotation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMapsBuildRotation.ResumeLayout(False)
        Me.gbMapsLuckDip.ResumeLayout(False)
        Me.gbMapsLuckDip.PerformLayout()
        Me.gbMapsMap.ResumeLayout(False)
        CType(Me.pbMapsMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuMapsPic.ResumeLayout(False)
        Me.tpGameType.ResumeLayout(False)
        Me.gbGameType.ResumeLayout(False)
        Me.tcGameType.ResumeLayout(False)
        Me.tpGameTypeA.ResumeLayout(False)
        Me.gbGameTypeTdm.ResumeLayout(False)
        Me.gbGameTypeTdm.PerformLayout()
        Me.gbGameTypeDm.ResumeLayout(False)
        Me.gbGameTypeDm.PerformLayout()
        Me.gbGameTypeDom.ResumeLayout(False)
        Me.gbGameTypeDom.PerformLayout()
        Me.gbGameTypeKoth.ResumeLayout(False)
        Me.gbGameTypeKoth.PerformLayout()
        Me.tpGameTypeB.ResumeLayout(False)
        Me.gbGameTypeSab.ResumeLayout(False)
        Me.gbGameTypeSab.PerformLayout()
        Me.gbGameTypeCtf.ResumeLayout(False)
        Me.gbGameTypeCtf.PerformLayout()
        Me.gbGameTypeSd.ResumeLayout(False)
        Me.gbGameTypeSd.PerformLayout()
        Me.tpGameTypeC.ResumeLayout(False)
        Me.gbGameTypeTwar.ResumeLayout(False)
        Me.gbGameTypeTwar.PerformLayout()
        Me.gbGameTypeTwarMomentum.ResumeLayout(False)
        Me.gbGameTypeTwarMomentum.PerformLayout()
        Me.gbGameTypeGameType.ResumeLayout(False)
        Me.tpPlayers.ResumeLayout(False)
        Me.gbPlayers.ResumeLayout(False)
        Me.gbPlayers.PerformLayout()
        Me.gbAutoPlayers.ResumeLayout(False)
        Me.gbAutoPlayers.PerformLayout()
        Me.gpPlayerSendMessage.ResumeLayout(False)
        Me.gpPlayerSendMessage.PerformLayout()
        CType(Me.dgvPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpLCM.ResumeLayout(False)
        Me.gbLCM.ResumeLayout(False)
        Me.gbLCM.PerformLayout()
        Me.scLcmData.Panel1.ResumeLayout(False)
        Me.scLcmData.Panel2.ResumeLayout(False)
        Me.scLcmData.ResumeLayout(False)
        Me.gbLcmChatData.ResumeLayout(False)
        CType(Me.dgvLcmChatData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLcmPlayerData.ResumeLayout(False)
        CType(Me.dgvLcmPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLcmPlayerCount.ResumeLayout(False)
        Me.gbLcmPlayerCount.PerformLayout()
        Me.gbLcmQuickMessage.ResumeLayout(False)
        Me.gbLcmQuickMessage.PerformLayout()
        Me.gbMyIP.ResumeLayout(False)
        Me.gbMyIP.PerformLayout()
        Me.tpLcmWords.ResumeLayout(False)
        Me.gbLcmGoodWords.ResumeLayout(False)
        Me.gbLcmGoodWords.PerformLayout()
        Me.gbLcmBadWords.ResumeLayout(False)
        Me.gbLcmBadWords.PerformLayout()
        Me.tpLcmSettings.ResumeLayout(False)
        Me.gbLcmSettings.ResumeLayout(False)
        Me.gbLcmSettingsChatOptions.ResumeLayout(False)
        Me.gbLcmSettingsChatOptions.PerformLayout()
        Me.gbLcmSettingsBindChecker.ResumeLayout(False)
        Me.gbLcmSettingsBindChecker.PerformLayout()
        Me.gbLcmSettingsOther.ResumeLayout(False)
        Me.gbLcmSettingsOther.PerformLayout()
        Me.gbLcmSettingsLogReadFreq.ResumeLayout(False)
        Me.gbLcmSettingsLogReadFreq.PerformLayout()
        CType(Me.tbLcmSettingsReadFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLcmSettingsCwOptions.ResumeLayout(False)
        Me.gbLcmSettingsCwOptions.PerformLayout()
        Me.gbLcmSettingsCwKickType.ResumeLayout(False)
        Me.gbLcmSettingsCwKickType.PerformLayout()
        Me.gbLcmSettingsGreeting.ResumeLayout(False)
        Me.gbLcmSettingsGreeting.PerformLayout()
        Me.gbLcmSettingsBanTypes.ResumeLayout(False)
        Me.gbLcmSettingsBanTypes.PerformLayout()
        Me.tpMessages.ResumeLayout(False)
        Me.gbMessages.ResumeLayout(False)
        Me.gbMessages.PerformLayout()
        CType(Me.tbMessagesFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRA.ResumeLayout(False)
        Me.gbRaApprovedPlayers.ResumeLayout(False)
        Me.gmRaOptions.ResumeLayout(False)
        Me.gmRaOptions.PerformLayout()
        CType(Me.dgvApproverPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFTP.ResumeLayout(False)
        Me.scFtpTab.Panel1.ResumeLayout(False)
        Me.scFtpTab.Panel2.ResumeLayout(False)
        Me.scFtpTab.ResumeLayout(False)
        Me.gbFtp.ResumeLayout(False)
        Me.scFtpMain.Panel1.ResumeLayout(False)
        Me.scFtpMain.Panel2.ResumeLayout(False)
        Me.scFtpMain.ResumeLayout(False)
        Me.scFtpFiles.Panel1.ResumeLayout(False)
        Me.scFtpFiles.Panel2.ResumeLayout(False)
        Me.scFtpFiles.ResumeLayout(False)
        Me.gbFileViewer.ResumeLayout(False)
        Me.gbFileViewer.PerformLayout()
        CType(Me.picBoxFtpViewFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSettings.ResumeLayout(False)
        Me.gbSettings.ResumeLayout(False)
        Me.gbSettingsUpdates.ResumeLayout(False)
        Me.gbSettingsUpdates.PerformLayout()
        Me.gbAdminName.ResumeLayout(False)
        Me.gbAdminName.PerformLayout()
        Me.gbSettingsStatusInfo.ResumeLayout(False)
        Me.gbSettingsSystemId.ResumeLayout(False)
        Me.gbSettingsSystemId.PerformLayout()
        Me.gbSettingsColours.ResumeLayout(False)
        Me.gbSettingsColours.PerformLayout()
        Me.tpSystem.ResumeLayout(False)
        Me.gbSystem.ResumeLayout(False)
        Me.gbSystem.PerformLayout()
        Me.MenuCtxtNotify.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
