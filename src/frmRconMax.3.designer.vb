Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        Me.gbServerGenFriendlyFire.Controls.Add(Me.rbServerGenFriendlyFileShared)
        Me.gbServerGenFriendlyFire.Controls.Add(Me.rbServerGenFriendlyFireReflective)
        Me.gbServerGenFriendlyFire.Controls.Add(Me.rbServerGenFriendlyFireNormal)
        Me.gbServerGenFriendlyFire.Controls.Add(Me.rbServerGenFriendlyFireOff)
        Me.gbServerGenFriendlyFire.Location = New System.Drawing.Point(390, 19)
        Me.gbServerGenFriendlyFire.Name = "gbServerGenFriendlyFire"
        Me.gbServerGenFriendlyFire.Size = New System.Drawing.Size(112, 120)
        Me.gbServerGenFriendlyFire.TabIndex = 40
        Me.gbServerGenFriendlyFire.TabStop = False
        Me.gbServerGenFriendlyFire.Text = "Friendly Fire"
        '
        'rbServerGenFriendlyFileShared
        '
        Me.rbServerGenFriendlyFileShared.AutoSize = True
        Me.rbServerGenFriendlyFileShared.Location = New System.Drawing.Point(6, 88)
        Me.rbServerGenFriendlyFileShared.Name = "rbServerGenFriendlyFileShared"
        Me.rbServerGenFriendlyFileShared.Size = New System.Drawing.Size(59, 17)
        Me.rbServerGenFriendlyFileShared.TabIndex = 3
        Me.rbServerGenFriendlyFileShared.TabStop = True
        Me.rbServerGenFriendlyFileShared.Text = "Shared"
        Me.rbServerGenFriendlyFileShared.UseVisualStyleBackColor = True
        '
        'rbServerGenFriendlyFireReflective
        '
        Me.rbServerGenFriendlyFireReflective.AutoSize = True
        Me.rbServerGenFriendlyFireReflective.Location = New System.Drawing.Point(6, 65)
        Me.rbServerGenFriendlyFireReflective.Name = "rbServerGenFriendlyFireReflective"
        Me.rbServerGenFriendlyFireReflective.Size = New System.Drawing.Size(73, 17)
        Me.rbServerGenFriendlyFireReflective.TabIndex = 2
        Me.rbServerGenFriendlyFireReflective.TabStop = True
        Me.rbServerGenFriendlyFireReflective.Text = "Reflective"
        Me.rbServerGenFriendlyFireReflective.UseVisualStyleBackColor = True
        '
        'rbServerGenFriendlyFireNormal
        '
        Me.rbServerGenFriendlyFireNormal.AutoSize = True
        Me.rbServerGenFriendlyFireNormal.Location = New System.Drawing.Point(6, 42)
        Me.rbServerGenFriendlyFireNormal.Name = "rbServerGenFriendlyFireNormal"
        Me.rbServerGenFriendlyFireNormal.Size = New System.Drawing.Size(58, 17)
        Me.rbServerGenFriendlyFireNormal.TabIndex = 1
        Me.rbServerGenFriendlyFireNormal.TabStop = True
        Me.rbServerGenFriendlyFireNormal.Text = "Normal"
        Me.rbServerGenFriendlyFireNormal.UseVisualStyleBackColor = True
        '
        'rbServerGenFriendlyFireOff
        '
        Me.rbServerGenFriendlyFireOff.AutoSize = True
        Me.rbServerGenFriendlyFireOff.Location = New System.Drawing.Point(6, 19)
        Me.rbServerGenFriendlyFireOff.Name = "rbServerGenFriendlyFireOff"
        Me.rbServerGenFriendlyFireOff.Size = New System.Drawing.Size(39, 17)
        Me.rbServerGenFriendlyFireOff.TabIndex = 0
        Me.rbServerGenFriendlyFireOff.TabStop = True
        Me.rbServerGenFriendlyFireOff.Text = "Off"
        Me.rbServerGenFriendlyFireOff.UseVisualStyleBackColor = True
        '
        'gbServerGenSpectate
        '
        Me.gbServerGenSpectate.Controls.Add(Me.rbServerGenSpectateTeam)
        Me.gbServerGenSpectate.Controls.Add(Me.rbServerGenSpectateFree)
        Me.gbServerGenSpectate.Controls.Add(Me.rbServerGenSpectateOff)
        Me.gbServerGenSpectate.Location = New System.Drawing.Point(390, 145)
        Me.gbServerGenSpectate.Name = "gbServerGenSpectate"
        Me.gbServerGenSpectate.Size = New System.Drawing.Size(112, 100)
        Me.gbServerGenSpectate.TabIndex = 39
        Me.gbServerGenSpectate.TabStop = False
        Me.gbServerGenSpectate.Text = "Spectate"
        '
        'rbServerGenSpectateTeam
        '
        Me.rbServerGenSpectateTeam.AutoSize = True
        Me.rbServerGenSpectateTeam.Location = New System.Drawing.Point(6, 65)
        Me.rbServerGenSpectateTeam.Name = "rbServerGenSpectateTeam"
        Me.rbServerGenSpectateTeam.Size = New System.Drawing.Size(52, 17)
        Me.rbServerGenSpectateTeam.TabIndex = 2
        Me.rbServerGenSpectateTeam.TabStop = True
        Me.rbServerGenSpectateTeam.Text = "Team"
        Me.rbServerGenSpectateTeam.UseVisualStyleBackColor = True
        '
        'rbServerGenSpectateFree
        '
        Me.rbServerGenSpectateFree.AutoSize = True
        Me.rbServerGenSpectateFree.Location = New System.Drawing.Point(6, 42)
        Me.rbServerGenSpectateFree.Name = "rbServerGenSpectateFree"
        Me.rbServerGenSpectateFree.Size = New System.Drawing.Size(46, 17)
        Me.rbServerGenSpectateFree.TabIndex = 1
        Me.rbServerGenSpectateFree.TabStop = True
        Me.rbServerGenSpectateFree.Text = "Free"
        Me.rbServerGenSpectateFree.UseVisualStyleBackColor = True
        '
        'rbServerGenSpectateOff
        '
        Me.rbServerGenSpectateOff.AutoSize = True
        Me.rbServerGenSpectateOff.Location = New System.Drawing.Point(6, 19)
        Me.rbServerGenSpectateOff.Name = "rbServerGenSpectateOff"
        Me.rbServerGenSpectateOff.Size = New System.Drawing.Size(39, 17)
        Me.rbServerGenSpectateOff.TabIndex = 0
        Me.rbServerGenSpectateOff.TabStop = True
        Me.rbServerGenSpectateOff.Text = "Off"
        Me.rbServerGenSpectateOff.UseVisualStyleBackColor = True
        '
        'tpMaps
        '
        Me.tpMaps.Controls.Add(Me.gbMaps)
        Me.tpMaps.Location = New System.Drawing.Point(4, 22)
        Me.tpMaps.Name = "tpMaps"
        Me.tpMaps.Size = New System.Drawing.Size(760, 595)
        Me.tpMaps.TabIndex = 3
        Me.tpMaps.Text = "Maps"
        Me.tpMaps.UseVisualStyleBackColor = True
        '
        'gbMaps
        '
        Me.gbMaps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbMaps.Controls.Add(Me.gbMapRotation)
        Me.gbMaps.Controls.Add(Me.gbMapsMap)
        Me.gbMaps.Location = New System.Drawing.Point(0, 3)
        Me.gbMaps.Name = "gbMaps"
        Me.gbMaps.Size = New System.Drawing.Size(760, 592)
        Me.gbMaps.TabIndex = 2
        Me.gbMaps.TabStop = False
        Me.gbMaps.Text = "Maps"
        '
        'gbMapRotation
        '
        Me.gbMapRotation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMapRotation.Controls.Add(Me.gmMapsRotationSize)
        Me.gbMapRotation.Controls.Add(Me.gbMapsAnnounce)
        Me.gbMapRotation.Controls.Add(Me.cmdMapsRotationGet)
        Me.gbMapRotation.Controls.Add(Me.cmdMapsRotationSend)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationDown)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationUp)
        Me.gbMapRotation.Controls.Add(Me.dgvMapsRotation)
        Me.gbMapRotation.Controls.Add(Me.gbMapsBuildRotation)
        Me.gbMapRotation.Controls.Add(Me.gbMapsLuckDip)
        Me.gbMapRotation.Controls.Add(Me.cmdMapsRotationClear)
        Me.gbMapRotation.Location = New System.Drawing.Point(254, 19)
        Me.gbMapRotation.Name = "gbMapRotation"
        Me.gbMapRotation.Size = New System.Drawing.Size(503, 567)
        Me.gbMapRotation.TabIndex = 7
        Me.gbMapRotation.TabStop = False
        Me.gbMapRotation.Text = "Map rotation"
        '
        'gmMapsRotationSize
        '
        Me.gmMapsRotationSize.Controls.Add(Me.txtMapsRotationLength)
        Me.gmMapsRotationSize.Location = New System.Drawing.Point(6, 429)
        Me.gmMapsRotationSize.Name = "gmMapsRotationSize"
        Me.gmMapsRotationSize.Size = New System.Drawing.Size(99, 45)
        Me.gmMapsRotationSize.TabIndex = 29
        Me.gmMapsRotationSize.TabStop = False
        Me.gmMapsRotationSize.Text = "Rotation Size"
        '
        'txtMapsRotationLength
        '
        Me.txtMapsRotationLength.Location = New System.Drawing.Point(27, 19)
        Me.txtMapsRotationLength.Name = "txtMapsRotationLength"
        Me.txtMapsRotationLength.Size = New System.Drawing.Size(40, 20)
        Me.txtMapsRotationLength.TabIndex = 20
        Me.txtMapsRotationLength.Text = "0"
        Me.txtMapsRotationLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbMapsAnnounce
        '
        Me.gbMapsAnnounce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMapsAnnounce.Controls.Add(Me.lblMapsNextMapAnnounceFreq)
        Me.gbMapsAnnounce.Controls.Add(Me.cmbNextMapAnnounceFreq)
        Me.gbMapsAnnounce.Controls.Add(Me.chkMapsAnnounceNextMap)
        Me.gbMapsAnnounce.Location = New System.Drawing.Point(6, 475)
        Me.gbMapsAnnounce.Name = "gbMapsAnnounce"
        Me.gbMapsAnnounce.Size = New System.Drawing.Size(99, 85)
        Me.gbMapsAnnounce.TabIndex = 8
        Me.gbMapsAnnounce.TabStop = False
        Me.gbMapsAnnounce.Text = "Announce"
        '
        'lblMapsNextMapAnnounceFreq
        '
        Me.lblMapsNextMapAnnounceFreq.AutoSize = True
        Me.lblMapsNextMapAnnounceFreq.Location = New System.Drawing.Point(6, 42)
        Me.lblMapsNextMapAnnounceFreq.Name = "lblMapsNextMapAnnounceFreq"
        Me.lblMapsNextMapAnnounceFreq.Size = New System.Drawing.Size(42, 13)
        Me.lblMapsNextMapAnnounceFreq.TabIndex = 12
        Me.lblMapsNextMapAnnounceFreq.Text = "Interval"
        '
        'cmbNextMapAnnounceFreq
        '
        Me.cmbNextMapAnnounceFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNextMapAnnounceFreq.FormattingEnabled = True
        Me.cmbNextMapAnnounceFreq.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60"})
        Me.cmbNextMapAnnounceFreq.Location = New System.Drawing.Point(6, 58)
        Me.cmbNextMapAnnounceFreq.Name = "cmbNextMapAnnounceFreq"
        Me.cmbNextMapAnnounceFreq.Size = New System.Drawing.Size(48, 21)
        Me.cmbNextMapAnnounceFreq.TabIndex = 11
        '
        'chkMapsAnnounceNextMap
        '
        Me.chkMapsAnnounceNextMap.AutoSize = True
        Me.chkMapsAnnounceNextMap.Location = New System.Drawing.Point(6, 19)
        Me.chkMapsAnnounceNextMap.Name = "chkMapsAnnounceNextMap"
        Me.chkMapsAnnounceNextMap.Size = New System.Drawing.Size(59, 17)
        Me.chkMapsAnnounceNextMap.TabIndex = 10
        Me.chkMapsAnnounceNextMap.Text = "Enable"
        Me.chkMapsAnnounceNextMap.UseVisualStyleBackColor = True
        '
        'cmdMapsRotationGet
        '
        Me.cmdMapsRotationGet.Image = My.Resources.Resources.down
        Me.cmdMapsRotationGet.Location = New System.Drawing.Point(6, 19)
        Me.cmdMapsRotationGet.Name = "cmdMapsRotationGet"
        Me.cmdMapsRotationGet.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapsRotationGet.TabIndex = 53
        Me.cmdMapsRotationGet.UseVisualStyleBackColor = True
        '
        'cmdMapsRotationSend
        '
        Me.cmdMapsRotationSend.Image = My.Resources.Resources.up
        Me.cmdMapsRotationSend.Location = New System.Drawing.Point(52, 19)
        Me.cmdMapsRotationSend.Name = "cmdMapsRotationSend"
        Me.cmdMapsRotationSend.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapsRotationSend.TabIndex = 54
        Me.cmdMapsRotationSend.UseVisualStyleBackColor = True
        '
        'cmdMapRotationDown
        '
        Me.cmdMapRotationDown.Image = My.Resources.Resources.downarrow
        Me.cmdMapRotationDown.Location = New System.Drawing.Point(52, 111)
        Me.cmdMapRotationDown.Name = "cmdMapRotationDown"
        Me.cmdMapRotationDown.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapRotationDown.TabIndex = 24
        Me.cmdMapRotationDown.UseVisualStyleBackColor = True
        '
        'cmdMapRotationUp
        '
        Me.cmdMapRotationUp.Image = My.Resources.Resources.uparrow
        Me.cmdMapRotationUp.Location = New System.Drawing.Point(52, 65)
        Me.cmdMapRotationUp.Name = "cmdMapRotationUp"
        Me.cmdMapRotationUp.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapRotationUp.TabIndex = 23
        Me.cmdMapRotationUp.UseVisualStyleBackColor = True
        '
        'dgvMapsRotation
        '
        Me.dgvMapsRotation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMapsRotation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMapsRotation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMapsRotation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cRotation})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMapsRotation.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMapsRotation.Location = New System.Drawing.Point(111, 19)
        Me.dgvMapsRotation.MultiSelect = False
        Me.dgvMapsRotation.Name = "dgvMapsRotation"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMapsRotation.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMapsRotation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMapsRotation.Size = New System.Drawing.Size(386, 468)
        Me.dgvMapsRotation.TabIndex = 22
        '
        'cRotation
        '
        Me.cRotation.HeaderText = ""
        Me.cRotation.Name = "cRotation"
        Me.cRotation.Width = 300
        '
        'gbMapsBuildRotation
        '
        Me.gbMapsBuildRotation.Controls.Add(Me.cmdMapsRotationAddAll)
        Me.gbMapsBuildRotation.Controls.Add(Me.cmdMapsRotationAddMap)
        Me.gbMapsBuildRotation.Controls.Add(Me.lstMapsGameType)
        Me.gbMapsBuildRotation.Location = New System.Drawing.Point(6, 161)
        Me.gbMapsBuildRotation.Name = "gbMapsBuildRotation"
        Me.gbMapsBuildRotation.Size = New System.Drawing.Size(99, 262)
        Me.gbMapsBuildRotation.TabIndex = 19
        Me.gbMapsBuildRotation.TabStop = False
        Me.gbMapsBuildRotation.Text = "Build Rotation"
        '
        'cmdMapsRotationAddAll
        '
        Me.cmdMapsRotationAddAll.Image = My.Resources.Resources.addall
        Me.cmdMapsRotationAddAll.Location = New System.Drawing.Point(52, 214)
        Me.cmdMapsRotationAddAll.Name = "cmdMapsRotationAddAll"
        Me.cmdMapsRotationAddAll.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapsRotationAddAll.TabIndex = 17
        Me.cmdMapsRotationAddAll.UseVisualStyleBackColor = True
        '
        'cmdMapsRotationAddMap
        '
        Me.cmdMapsRotationAddMap.Image = My.Resources.Resources.addone
        Me.cmdMapsRotationAddMap.Location = New System.Drawing.Point(6, 214)
        Me.cmdMapsRotationAddMap.Name = "cmdMapsRotationAddMap"
        Me.cmdMapsRotationAddMap.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapsRotationAddMap.TabIndex = 10
        Me.cmdMapsRotationAddMap.UseVisualStyleBackColor = True
        '
        'lstMapsGameType
        '
        Me.lstMapsGameType.FormattingEnabled = True
        Me.lstMapsGameType.Items.AddRange(New Object() {"CTF", "DOM", "DM", "KOTH", "SAB", "SD", "TDM", "TWAR"})
        Me.lstMapsGameType.Location = New System.Drawing.Point(6, 20)
        Me.lstMapsGameType.Name = "lstMapsGameType"
        Me.lstMapsGameType.Size = New System.Drawing.Size(86, 186)
        Me.lstMapsGameType.TabIndex = 25
        '
        'gbMapsLuckDip
        '
        Me.gbMapsLuckDip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMapsLuckDip.Controls.Add(Me.cmdMapsLuckDip)
        Me.gbMapsLuckDip.Controls.Add(Me.rbMapsLuckyDip30)
        Me.gbMapsLuckDip.Controls.Add(Me.rbMapsLuckyDip20)
        Me.gbMapsLuckDip.Controls.Add(Me.rbMapsLuckyDip10)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckDipWar)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipFreeForAll)
        Me.gbMapsLuckDip.Controls.Add(Me.lblMapsRotationLength)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipSearchAndDestroy)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipHeadQuaters)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipDomination)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipSabotage)
        Me.gbMapsLuckDip.Location = New System.Drawing.Point(111, 493)
        Me.gbMapsLuckDip.Name = "gbMapsLuckDip"
        Me.gbMapsLuckDip.Size = New System.Drawing.Size(386, 67)
        Me.gbMapsLuckDip.TabIndex = 18
        Me.gbMapsLuckDip.TabStop = False
        Me.gbMapsLuckDip.Text = "Lucky Dip"
        '
        'cmdMapsLuckDip
        '
        Me.cmdMapsLuckDip.Image = My.Resources.Resources.lampon
        Me.cmdMapsLuckDip.Location = New System.Drawing.Point(340, 19)
        Me.cmdMapsLuckDip.Name = "cmdMapsLuckDip"
        Me.cmdMapsLuckDip.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapsLuckDip.TabIndex = 17
        Me.cmdMapsLuckDip.UseVisualStyleBackColor = True
        '
        'rbMapsLuckyDip30
        '
        Me.rbMapsLuckyDip30.AutoSize = True
        Me.rbMapsLuckyDip30.Location = New System.Drawing.Point(92, 19)
        Me.rbMapsLuckyDip30.Name = "rbMapsLuckyDip30"
        Me.rbMapsLuckyDip30.Size = New System.Drawing.Size(37, 17)
        Me.rbMapsLuckyDip30.TabIndex = 16
        Me.rbMapsLuckyDip30.TabStop = True
        Me.rbMapsLuckyDip30.Text = "30"
        Me.rbMapsLuckyDip30.UseVisualStyleBackColor = True
        '
        'rbMapsLuckyDip20
        '
        Me.rbMapsLuckyDip20.AutoSize = True
        Me.rbMapsLuckyDip20.Checked = True
        Me.rbMapsLuckyDip20.Location = New System.Drawing.Point(49, 19)
        Me.rbMapsLuckyDip20.Name = "rbMapsLuckyDip20"
        Me.rbMapsLuckyDip20.Size = New System.Drawing.Size(37, 17)
        Me.rbMapsLuckyDip20.TabIndex = 15
        Me.rbMapsLuckyDip20.TabStop = True
        Me.rbMapsLuckyDip20.Text = "20"
        Me.rbMapsLuckyDip20.UseVisualStyleBackColor = True
        '
        'rbMapsLuckyDip10
        '
        Me.rbMapsLuckyDip10.AutoSize = True
        Me.rbMapsLuckyDip10.Location = New System.Drawing.Point(6, 19)
        Me.rbMapsLuckyDip10.Name = "rbMapsLuckyDip10"
        Me.rbMapsLuckyDip10.Size = New System.Drawing.Size(37, 17)
        Me.rbMapsLuckyDip10.TabIndex = 14
        Me.rbMapsLuckyDip10.Text = "10"
        Me.rbMapsLuckyDip10.UseVisualStyleBackColor = True
        '
        'chkMapsLuckDipWar
        '
        Me.chkMapsLuckDipWar.AutoSize = True
        Me.chkMapsLuckDipWar.Checked = True
        Me.chkMapsLuckDipWar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMapsLuckDipWar.Location = New System.Drawing.Point(260, 42)
        Me.chkMapsLuckDipWar.Name = "chkMapsLuckDipWar"
        Me.chkMapsLuckDipWar.Size = New System.Drawing.Size(50, 17)
        Me.chkMapsLuckDipWar.TabIndex = 5
        Me.chkMapsLuckDipWar.Text = "TDM"
        Me.chkMapsLuckDipWar.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipFreeForAll
        '
        Me.chkMapsLuckyDipFreeForAll.AutoSize = True
        Me.chkMapsLuckyDipFreeForAll.Location = New System.Drawing.Point(6, 42)
        Me.chkMapsLuckyDipFreeForAll.Name = "chkMapsLuckyDipFreeForAll"
        Me.chkMapsLuckyDipFreeForAll.Size = New System.Drawing.Size(43, 17)
        Me.chkMapsLuckyDipFreeForAll.TabIndex = 4
        Me.chkMapsLuckyDipFreeForAll.Text = "DM"
        Me.chkMapsLuckyDipFreeForAll.UseVisualStyleBackColor = True
        '
        'lblMapsRotationLength
        '
        Me.lblMapsRotationLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMapsRotationLength.AutoSize = True
        Me.lblMapsRotationLength.Location = New System.Drawing.Point(157, 19)
        Me.lblMapsRotationLength.Name = "lblMapsRotationLength"
        Me.lblMapsRotationLength.Size = New System.Drawing.Size(73, 13)
        Me.lblMapsRotationLength.TabIndex = 21
        Me.lblMapsRotationLength.Text = "Rotation Size:"
        '
        'chkMapsLuckyDipSearchAndDestroy
        '
        Me.chkMapsLuckyDipSearchAndDestroy.AutoSize = True
        Me.chkMapsLuckyDipSearchAndDestroy.Location = New System.Drawing.Point(213, 42)
        Me.chkMapsLuckyDipSearchAndDestroy.Name = "chkMapsLuckyDipSearchAndDestroy"
        Me.chkMapsLuckyDipSearchAndDestroy.Size = New System.Drawing.Size(41, 17)
        Me.chkMapsLuckyDipSearchAndDestroy.TabIndex = 3
        Me.chkMapsLuckyDipSearchAndDestroy.Text = "SD"
        Me.chkMapsLuckyDipSearchAndDestroy.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipHeadQuaters
        '
        Me.chkMapsLuckyDipHeadQuaters.AutoSize = True
        Me.chkMapsLuckyDipHeadQuaters.Location = New System.Drawing.Point(112, 42)
        Me.chkMapsLuckyDipHeadQuaters.Name = "chkMapsLuckyDipHeadQuaters"
        Me.chkMapsLuckyDipHeadQuaters.Size = New System.Drawing.Size(42, 17)
        Me.chkMapsLuckyDipHeadQuaters.TabIndex = 2
        Me.chkMapsLuckyDipHeadQuaters.Text = "HQ"
        Me.chkMapsLuckyDipHeadQuaters.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipDomination
        '
        Me.chkMapsLuckyDipDomination.AutoSize = True
        Me.chkMapsLuckyDipDomination.Location = New System.Drawing.Point(55, 42)
        Me.chkMapsLuckyDipDomination.Name = "chkMapsLuckyDipDomination"
        Me.chkMapsLuckyDipDomination.Size = New System.Drawing.Size(51, 17)
        Me.chkMapsLuckyDipDomination.TabIndex = 1
        Me.chkMapsLuckyDipDomination.Text = "DOM"
        Me.chkMapsLuckyDipDomination.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipSabotage
        '
        Me.chkMapsLuckyDipSabotage.AutoSize = True
        Me.chkMapsLuckyDipSabotage.Location = New System.Drawing.Point(160, 42)
        Me.chkMapsLuckyDipSabotage.Name = "chkMapsLuckyDipSabotage"
        Me.chkMapsLuckyDipSabotage.Size = New System.Drawing.Size(47, 17)
        Me.chkMapsLuckyDipSabotage.TabIndex = 0
        Me.chkMapsLuckyDipSabotage.Text = "SAB"
        Me.chkMapsLuckyDipSabotage.UseVisualStyleBackColor = True
        '
        'cmdMapsRotationClear
        '
        Me.cmdMapsRotationClear.Image = My.Resources.Resources.filenew
        Me.cmdMapsRotationClear.Location = New System.Drawing.Point(6, 65)
        Me.cmdMapsRotationClear.Name = "cmdMapsRotationClear"
        Me.cmdMapsRotationClear.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapsRotationClear.TabIndex = 2
        Me.cmdMapsRotationClear.UseVisualStyleBackColor = True
        '
        'gbMapsMap
        '
        Me.gbMapsMap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsGetMapName)
        Me.gbMapsMap.Controls.Add(Me.pbMapsMap)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsLoadMap)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsBoth)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsCustom)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsFastRestart)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsRestart)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsNextMap)
        Me.gbMapsMap.Controls.Add(Me.cmdMapsStock)
        Me.gbMapsMap.Controls.Add(Me.lbMaps)
        Me.gbMapsMap.Location = New System.Drawing.Point(6, 19)
        Me.gbMapsMap.Name = "gbMapsMap"
        Me.gbMapsMap.Size = New System.Drawing.Size(242, 567)
        Me.gbMapsMap.TabIndex = 0
        Me.gbMapsMap.TabStop = False
        Me.gbMapsMap.Text = "Map"
        '
        'cmdMapsGetMapName
        '
        Me.cmdMapsGetMapName.Image = My.Resources.Resources.down
        Me.cmdMapsGetMapName.Location = New System.Drawing.Point(196, 19)
        Me.cmdMapsGetMapName.Name = "cmdMapsGetMapName"
        Me.cmdMapsGetMapName.Size = New System.Drawing.Size(40, 40)
        Me.cmdMapsGetMapName.TabIndex = 28
        Me.cmdMapsGetMapName.UseVisualStyleBackColor = True
        '
        'pbMapsMap
        '
        Me.pbMapsMap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbMapsMap.ContextMenuStrip = Me.MenuMapsPic
        Me.pbMapsMap.ErrorImage = CType(resources.GetObject("pbMapsMap.ErrorImage"), System.Drawing.Image)
        Me.pbMapsMap.Image = CType(resources.GetObject("pbMapsMap.Image"), System.Drawing.Image)
        Me.pbMapsMap.InitialImage = CType(resources.GetObject("pbMapsMap.InitialImage"), System.Drawing.Image)
        Me.pbMapsMap.Location = New System.Drawing.Point(6, 19)
        Me.pbMapsMap.Name = "pbMapsMap"
        Me.pbMapsMap.Size = New System.Drawing.Size(180, 120)
        Me.pbMapsMap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMapsMap.TabIndex = 11
        Me.pbMapsMap.TabStop = False
        Me.pbMapsMap.WaitOnLoad = True
        '
        'MenuMapsPic
        '
        Me.MenuMapsPic.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuMapsPicCtf, Me.menuMapsPicDm, Me.menuMapsPicDom, Me.menuMapsPicKoth, Me.menuMapsPicSab, Me.menuMapsPicSd, Me.menuMapsPicTdm, Me.menuMapsPicTwar})
        Me.MenuMapsPic.Name = "MenuMapsPic"
        Me.MenuMapsPic.Size = New System.Drawing.Size(143, 180)
        '
        'menuMapsPicCtf
        '
        Me.menuMapsPicCtf.Name = "menuMapsPicCtf"
        Me.menuMapsPicCtf.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicCtf.Text = "CTF"
        '
        'menuMapsPicDm
        '
        Me.menuMapsPicDm.Name = "menuMapsPicDm"
        Me.menuMapsPicDm.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicDm.Text = "DM"
        '
        'menuMapsPicDom
        '
        Me.menuMapsPicDom.Name = "menuMapsPicDom"
        Me.menuMapsPicDom.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicDom.Text = "DOM"
        '
        'menuMapsPicKoth
        '
        Me.menuMapsPicKoth.Name = "menuMapsPicKoth"
        Me.menuMapsPicKoth.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicKoth.Text = "HQ (KOTH)"
        '
        'menuMapsPicSab
        '
        Me.menuMapsPicSab.Name = "menuMapsPicSab"
        Me.menuMapsPicSab.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicSab.Text = "SAB"
        '
        'menuMapsPicSd
        '
        Me.menuMapsPicSd.Name = "menuMapsPicSd"
        Me.menuMapsPicSd.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicSd.Text = "SD"
        '
        'menuMapsPicTdm
        '
        Me.menuMapsPicTdm.Name = "menuMapsPicTdm"
        Me.menuMapsPicTdm.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicTdm.Text = "TDM"
        '
        'menuMapsPicTwar
        '
        Me.menuMapsPicTwar.Name = "menuMapsPicTwar"
        Me.menuMapsPicTwar.Size = New System.Drawing.Size(142, 22)
        Me.menuMapsPicTwar.Text = "WAR (TWAR)"
        '
        'cmdMapsLoadMap
        '
        Me.cmdMapsLoadMap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapsLoadMap.Location = New System.Drawing.Point(133, 509)
        Me.cmdMapsLoadMap.Name = "cmdMapsLoadMap"
        Me.cmdMapsLoadMap.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsLoadMap.TabIndex = 10
        Me.cmdMapsLoadMap.Text = "Load Map"
        Me.cmdMapsLoadMap.UseVisualStyleBackColor = True
        '
        'cmdMapsBoth
        '
        Me.cmdMapsBoth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapsBoth.Location = New System.Drawing.Point(69, 480)
        Me.cmdMapsBoth.Name = "cmdMapsBoth"
        Me.cmdMapsBoth.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsBoth.TabIndex = 4
        Me.cmdMapsBoth.Text = "Both"
        Me.cmdMapsBoth.UseVisualStyleBackColor = True
        '
        'cmdMapsCustom
        '
        Me.cmdMapsCustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapsCustom.Location = New System.Drawing.Point(133, 451)
        Me.cmdMapsCustom.Name = "cmdMapsCustom"
        Me.cmdMapsCustom.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsCustom.TabIndex = 3
        Me.cmdMapsCustom.Text = "Custom"
        Me.cmdMapsCustom.UseVisualStyleBackColor = True
        '
        'cmdMapsFastRestart
        '
        Me.cmdMapsFastRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapsFastRestart.Location = New System.Drawing.Point(133, 538)
        Me.cmdMapsFastRestart.Name = "cmdMapsFastRestart"
        Me.cmdMapsFastRestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsFastRestart.TabIndex = 9
        Me.cmdMapsFastRestart.Text = "Fast Restart"
        Me.cmdMapsFastRestart.UseVisualStyleBackColor = True
        '
        'cmdMapsRestart
        '
        Me.cmdMapsRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapsRestart.Location = New System.Drawing.Point(6, 538)
        Me.cmdMapsRestart.Name = "cmdMapsRestart"
        Me.cmdMapsRestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsRestart.TabIndex = 8
        Me.cmdMapsRestart.Text = "Restart"
        Me.cmdMapsRestart.UseVisualStyleBackColor = True
        '
        'cmdMapsNextMap
        '
        Me.cmdMapsNextMap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapsNextMap.Location = New System.Drawing.Point(6, 509)
        Me.cmdMapsNextMap.Name = "cmdMapsNextMap"
        Me.cmdMapsNextMap.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsNextMap.TabIndex = 7
        Me.cmdMapsNextMap.Text = "Next Map"
        Me.cmdMapsNextMap.UseVisualStyleBackColor = True
        '
        'cmdMapsStock
        '
        Me.cmdMapsStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapsStock.Location = New System.Drawing.Point(6, 451)
        Me.cmdMapsStock.Name = "cmdMapsStock"
        Me.cmdMapsStock.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsStock.TabIndex = 2
        Me.cmdMapsStock.Text = "Stock"
        Me.cmdMapsStock.UseVisualStyleBackColor = True
        '
        'lbMaps
        '
        Me.lbMaps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbMaps.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMaps.FormattingEnabled = True
        Me.lbMaps.ItemHeight = 14
        Me.lbMaps.Location = New System.Drawing.Point(6, 145)
        Me.lbMaps.Name = "lbMaps"
        Me.lbMaps.Size = New System.Drawing.Size(230, 298)
        Me.lbMaps.TabIndex = 0
        '
        'tpGameType
        '
        Me.tpGameType.Controls.Add(Me.gbGameType)
        Me.tpGameType.Location = New System.Drawing.Point(4, 22)
        Me.tpGameType.Name = "tpGameType"
        Me.tpGameType.Size = New System.Drawing.Size(760, 595)
        Me.tpGameType.TabIndex = 8
        Me.tpGameType.Text = "Game Type"
        Me.tpGameType.UseVisualStyleBackColor = True
        '
        'gbGameType
        '
        Me.gbGameType.Controls.Add(Me.tcGameType)
        Me.gbGameType.Controls.Add(Me.cmdGameTypeSendAll)
        Me.gbGameType.Controls.Add(Me.gbGameTypeGameType)
        Me.gbGameType.Location = New System.Drawing.Point(0, 3)
        Me.gbGameType.Name = "gbGameType"
        Me.gbGameType.Size = New System.Drawing.Size(760, 592)
        Me.gbGameType.TabIndex = 0
        Me.gbGameType.TabStop = False
        Me.gbGameType.Text = "Game Type"
        '
        'tcGameType
        '
        Me.tcGameType.Controls.Add(Me.tpGameTypeA)
        Me.tcGameType.Controls.Add(Me.tpGameTypeB)
        Me.tcGameType.Controls.Add(Me.tpGameTypeC)
        Me.tcGameType.Location = New System.Drawing.Point(6, 19)
        Me.tcGameType.Multiline = True
        Me.tcGameType.Name = "tcGameType"
        Me.tcGameType.SelectedIndex = 0
        Me.tcGameType.Size = New System.Drawing.Size(545, 567)
        Me.tcGameType.TabIndex = 63
        '
        'tpGameTypeA
        '
        Me.tpGameTypeA.Controls.Add(Me.gbGameTypeTdm)
        Me.tpGameTypeA.Controls.Add(Me.gbGameTypeDm)
        Me.tpGameTypeA.Controls.Add(Me.gbGameTypeDom)
        Me.tpGameTypeA.Controls.Add(Me.gbGameTypeKoth)
        Me.tpGameTypeA.Location = New System.Drawing.Point(4, 22)
        Me.tpGameTypeA.Name = "tpGameTypeA"
        Me.tpGameTypeA.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGameTypeA.Size = New System.Drawing.Size(537, 541)
        Me.tpGameTypeA.TabIndex = 0
        Me.tpGameTypeA.Text = "Game Type A"
        Me.tpGameTypeA.UseVisualStyleBackColor = True
        '
        'gbGameTypeTdm
        '
        Me.gbGameTypeTdm.Controls.Add(Me.cmdGameTpyeGetTdm)
        Me.gbGameTypeTdm.Controls.Add(Me.lblGameTypeTdmWaveRespawnDelay)
        Me.gbGameTypeTdm.Controls.Add(Me.txtGameTypeTdmNumberOfLives)
        Me.gbGameTypeTdm.Controls.Add(Me.txtGameTypeTdmWaveRespawnDelay)
        Me.gbGameTypeTdm.Controls.Add(Me.lblGameTypeTdmPlayerRespawnDelay)
        Me.gbGameTypeTdm.Controls.Add(Me.txtGameTypeTdmTimeLimit)
        Me.gbGameTypeTdm.Controls.Add(Me.lblGameTypeTdmGlobalBattleChatterProbability)
        Me.gbGameTypeTdm.Controls.Add(Me.txtGameTypeTdmScoreLimit)
        Me.gbGameTypeTdm.Controls.Add(Me.lblGameTypeTdmNumberOfLives)
        Me.gbGameTypeTdm.Controls.Add(Me.lblGameTypeTdmTimeLimit)
        Me.gbGameTypeTdm.Controls.Add(Me.lblGameTypeTdmRoundLimit)
        Me.gbGameTypeTdm.Controls.Add(Me.txtGameTypeTdmRoundLimit)
        Me.gbGameTypeTdm.Controls.Add(Me.txtGameTypeTdmGlobalBattleChatterProbability)
        Me.gbGameTypeTdm.Controls.Add(Me.txtGameTypeTdmPlayerRespawnDelay)
        Me.gbGameTypeTdm.Controls.Add(Me.lblGameTypeTdmScoreLimit)
        Me.gbGameTypeTdm.Location = New System.Drawing.Point(6, 6)
        Me.gbGameTypeTdm.Name = "gbGameTypeTdm"
        Me.gbGameTypeTdm.Size = New System.Drawing.Size(171, 248)
        Me.gbGameTypeTdm.TabIndex = 3
        Me.gbGameTypeTdm.TabStop = False
        Me.gbGameTypeTdm.Text = "TDM"
        '
        'cmdGameTpyeGetTdm
        '
        Me.cmdGameTpyeGetTdm.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetTdm.Location = New System.Drawing.Point(6, 201)
        Me.cmdGameTpyeGetTdm.Name = "cmdGameTpyeGetTdm"
        Me.cmdGameTpyeGetTdm.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetTdm.TabIndex = 58
        Me.cmdGameTpyeGetTdm.UseVisualStyleBackColor = True
        '
        'lblGameTypeTdmWaveRespawnDelay
        '
        Me.lblGameTypeTdmWaveRespawnDelay.AutoSize = True
        Me.lblGameTypeTdmWaveRespawnDelay.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeTdmWaveRespawnDelay.Name = "lblGameTypeTdmWaveRespawnDelay"
        Me.lblGameTypeTdmWaveRespawnDelay.Size = New System.Drawing.Size(117, 13)
        Me.lblGameTypeTdmWaveRespawnDelay.TabIndex = 13
        Me.lblGameTypeTdmWaveRespawnDelay.Text = "Wave Respawn Delay:"
        '
        'txtGameTypeTdmNumberOfLives
        '
        Me.txtGameTypeTdmNumberOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeTdmNumberOfLives.Name = "txtGameTypeTdmNumberOfLives"
        Me.txtGameTypeTdmNumberOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTdmNumberOfLives.TabIndex = 0
        Me.txtGameTypeTdmNumberOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTdmWaveRespawnDelay
        '
        Me.txtGameTypeTdmWaveRespawnDelay.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeTdmWaveRespawnDelay.Name = "txtGameTypeTdmWaveRespawnDelay"
        Me.txtGameTypeTdmWaveRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTdmWaveRespawnDelay.TabIndex = 12
        Me.txtGameTypeTdmWaveRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTdmPlayerRespawnDelay
        '
        Me.lblGameTypeTdmPlayerRespawnDelay.AutoSize = True
        Me.lblGameTypeTdmPlayerRespawnDelay.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeTdmPlayerRespawnDelay.Name = "lblGameTypeTdmPlayerRespawnDelay"
        Me.lblGameTypeTdmPlayerRespawnDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblGameTypeTdmPlayerRespawnDelay.TabIndex = 8
        Me.lblGameTypeTdmPlayerRespawnDelay.Text = "Respawn Delay:"
        '
        'txtGameTypeTdmTimeLimit
        '
        Me.txtGameTypeTdmTimeLimit.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeTdmTimeLimit.Name = "txtGameTypeTdmTimeLimit"
        Me.txtGameTypeTdmTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTdmTimeLimit.TabIndex = 5
        Me.txtGameTypeTdmTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTdmGlobalBattleChatterProbability
        '
        Me.lblGameTypeTdmGlobalBattleChatterProbability.AutoSize = True
        Me.lblGameTypeTdmGlobalBattleChatterProbability.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeTdmGlobalBattleChatterProbability.Name = "lblGameTypeTdmGlobalBattleChatterProbability"
        Me.lblGameTypeTdmGlobalBattleChatterProbability.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeTdmGlobalBattleChatterProbability.TabIndex = 7
        Me.lblGameTypeTdmGlobalBattleChatterProbability.Text = "Battle Chatter:"
        '
        'txtGameTypeTdmScoreLimit
        '
        Me.txtGameTypeTdmScoreLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeTdmScoreLimit.Name = "txtGameTypeTdmScoreLimit"
        Me.txtGameTypeTdmScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTdmScoreLimit.TabIndex = 4
        Me.txtGameTypeTdmScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTdmNumberOfLives
        '
        Me.lblGameTypeTdmNumberOfLives.AutoSize = True
        Me.lblGameTypeTdmNumberOfLives.Location = New System.Drawing.Point(49, 22)
        Me.lblGameTypeTdmNumberOfLives.Name = "lblGameTypeTdmNumberOfLives"
        Me.lblGameTypeTdmNumberOfLives.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeTdmNumberOfLives.TabIndex = 6
        Me.lblGameTypeTdmNumberOfLives.Text = "No Of Lives:"
        '
        'lblGameTypeTdmTimeLimit
        '
        Me.lblGameTypeTdmTimeLimit.AutoSize = True
        Me.lblGameTypeTdmTimeLimit.Location = New System.Drawing.Point(49, 152)
        Me.lblGameTypeTdmTimeLimit.Name = "lblGameTypeTdmTimeLimit"
        Me.lblGameTypeTdmTimeLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblGameTypeTdmTimeLimit.TabIndex = 11
        Me.lblGameTypeTdmTimeLimit.Text = "Time Limit:"
        '
        'lblGameTypeTdmRoundLimit
        '
        Me.lblGameTypeTdmRoundLimit.AutoSize = True
        Me.lblGameTypeTdmRoundLimit.Location = New System.Drawing.Point(49, 100)
        Me.lblGameTypeTdmRoundLimit.Name = "lblGameTypeTdmRoundLimit"
        Me.lblGameTypeTdmRoundLimit.Size = New System.Drawing.Size(66, 13)
        Me.lblGameTypeTdmRoundLimit.TabIndex = 9
        Me.lblGameTypeTdmRoundLimit.Text = "Round Limit:"
        '
        'txtGameTypeTdmRoundLimit
        '
        Me.txtGameTypeTdmRoundLimit.Location = New System.Drawing.Point(6, 97)
        Me.txtGameTypeTdmRoundLimit.Name = "txtGameTypeTdmRoundLimit"
        Me.txtGameTypeTdmRoundLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTdmRoundLimit.TabIndex = 3
        Me.txtGameTypeTdmRoundLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTdmGlobalBattleChatterProbability
        '
        Me.txtGameTypeTdmGlobalBattleChatterProbability.Location = New System.Drawing.Point(6, 45)
        Me.txtGameTypeTdmGlobalBattleChatterProbability.Name = "txtGameTypeTdmGlobalBattleChatterProbability"
        Me.txtGameTypeTdmGlobalBattleChatterProbability.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTdmGlobalBattleChatterProbability.TabIndex = 1
        Me.txtGameTypeTdmGlobalBattleChatterProbability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeTdmPlayerRespawnDelay
        '
        Me.txtGameTypeTdmPlayerRespawnDelay.Location = New System.Drawing.Point(6, 71)
        Me.txtGameTypeTdmPlayerRespawnDelay.Name = "txtGameTypeTdmPlayerRespawnDelay"
        Me.txtGameTypeTdmPlayerRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeTdmPlayerRespawnDelay.TabIndex = 2
        Me.txtGameTypeTdmPlayerRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeTdmScoreLimit
        '
        Me.lblGameTypeTdmScoreLimit.AutoSize = True
        Me.lblGameTypeTdmScoreLimit.Location = New System.Drawing.Point(49, 126)
        Me.lblGameTypeTdmScoreLimit.Name = "lblGameTypeTdmScoreLimit"
        Me.lblGameTypeTdmScoreLimit.Size = New System.Drawing.Size(62, 13)
        Me.lblGameTypeTdmScoreLimit.TabIndex = 10
        Me.lblGameTypeTdmScoreLimit.Text = "Score Limit:"
        '
        'gbGameTypeDm
        '
        Me.gbGameTypeDm.Controls.Add(Me.cmdGameTpyeGetDm)
        Me.gbGameTypeDm.Controls.Add(Me.lblGameTypeDmWaveRespawnDelay)
        Me.gbGameTypeDm.Controls.Add(Me.txtGameTypeDmNumberOfLives)
        Me.gbGameTypeDm.Controls.Add(Me.txtGameTypeDmWaveRespawnDelay)
        Me.gbGameTypeDm.Controls.Add(Me.lblGameTypeDmPlayerRespawnDelay)
        Me.gbGameTypeDm.Controls.Add(Me.txtGameTypeDmTimeLimit)
        Me.gbGameTypeDm.Controls.Add(Me.lblGameTypeDmGlobalBattleChatterProbability)
        Me.gbGameTypeDm.Controls.Add(Me.txtGameTypeDmScoreLimit)
        Me.gbGameTypeDm.Controls.Add(Me.lblGameTypeDmNumberOfLives)
        Me.gbGameTypeDm.Controls.Add(Me.lblGameTypeDmTimeLimit)
        Me.gbGameTypeDm.Controls.Add(Me.lblGameTypeDmRoundLimit)
        Me.gbGameTypeDm.Controls.Add(Me.txtGameTypeDmRoundLimit)
        Me.gbGameTypeDm.Controls.Add(Me.txtGameTypeDmGlobalBattleChatterProbability)
        Me.gbGameTypeDm.Controls.Add(Me.txtGameTypeDmPlayerRespawnDelay)
        Me.gbGameTypeDm.Controls.Add(Me.lblGameTypeDmScoreLimit)
        Me.gbGameTypeDm.Location = New System.Drawing.Point(183, 6)
        Me.gbGameTypeDm.Name = "gbGameTypeDm"
        Me.gbGameTypeDm.Size = New System.Drawing.Size(171, 248)
        Me.gbGameTypeDm.TabIndex = 2
        Me.gbGameTypeDm.TabStop = False
        Me.gbGameTypeDm.Text = "DM"
        '
        'cmdGameTpyeGetDm
        '
        Me.cmdGameTpyeGetDm.Image = My.Resources.Resources.down
        Me.cmdGameTpyeGetDm.Location = New System.Drawing.Point(6, 201)
        Me.cmdGameTpyeGetDm.Name = "cmdGameTpyeGetDm"
        Me.cmdGameTpyeGetDm.Size = New System.Drawing.Size(40, 40)
        Me.cmdGameTpyeGetDm.TabIndex = 59
        Me.cmdGameTpyeGetDm.UseVisualStyleBackColor = True
        '
        'lblGameTypeDmWaveRespawnDelay
        '
        Me.lblGameTypeDmWaveRespawnDelay.AutoSize = True
        Me.lblGameTypeDmWaveRespawnDelay.Location = New System.Drawing.Point(49, 178)
        Me.lblGameTypeDmWaveRespawnDelay.Name = "lblGameTypeDmWaveRespawnDelay"
        Me.lblGameTypeDmWaveRespawnDelay.Size = New System.Drawing.Size(117, 13)
        Me.lblGameTypeDmWaveRespawnDelay.TabIndex = 27
        Me.lblGameTypeDmWaveRespawnDelay.Text = "Wave Respawn Delay:"
        '
        'txtGameTypeDmNumberOfLives
        '
        Me.txtGameTypeDmNumberOfLives.Location = New System.Drawing.Point(6, 19)
        Me.txtGameTypeDmNumberOfLives.Name = "txtGameTypeDmNumberOfLives"
        Me.txtGameTypeDmNumberOfLives.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDmNumberOfLives.TabIndex = 14
        Me.txtGameTypeDmNumberOfLives.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameTypeDmWaveRespawnDelay
        '
        Me.txtGameTypeDmWaveRespawnDelay.Location = New System.Drawing.Point(6, 175)
        Me.txtGameTypeDmWaveRespawnDelay.Name = "txtGameTypeDmWaveRespawnDelay"
        Me.txtGameTypeDmWaveRespawnDelay.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDmWaveRespawnDelay.TabIndex = 26
        Me.txtGameTypeDmWaveRespawnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDmPlayerRespawnDelay
        '
        Me.lblGameTypeDmPlayerRespawnDelay.AutoSize = True
        Me.lblGameTypeDmPlayerRespawnDelay.Location = New System.Drawing.Point(49, 74)
        Me.lblGameTypeDmPlayerRespawnDelay.Name = "lblGameTypeDmPlayerRespawnDelay"
        Me.lblGameTypeDmPlayerRespawnDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblGameTypeDmPlayerRespawnDelay.TabIndex = 22
        Me.lblGameTypeDmPlayerRespawnDelay.Text = "Respawn Delay:"
        '
        'txtGameTypeDmTimeLimit
        '
        Me.txtGameTypeDmTimeLimit.AcceptsReturn = True
        Me.txtGameTypeDmTimeLimit.Location = New System.Drawing.Point(6, 149)
        Me.txtGameTypeDmTimeLimit.Name = "txtGameTypeDmTimeLimit"
        Me.txtGameTypeDmTimeLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDmTimeLimit.TabIndex = 19
        Me.txtGameTypeDmTimeLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDmGlobalBattleChatterProbability
        '
        Me.lblGameTypeDmGlobalBattleChatterProbability.AutoSize = True
        Me.lblGameTypeDmGlobalBattleChatterProbability.Location = New System.Drawing.Point(49, 48)
        Me.lblGameTypeDmGlobalBattleChatterProbability.Name = "lblGameTypeDmGlobalBattleChatterProbability"
        Me.lblGameTypeDmGlobalBattleChatterProbability.Size = New System.Drawing.Size(74, 13)
        Me.lblGameTypeDmGlobalBattleChatterProbability.TabIndex = 21
        Me.lblGameTypeDmGlobalBattleChatterProbability.Text = "Battle Chatter:"
        '
        'txtGameTypeDmScoreLimit
        '
        Me.txtGameTypeDmScoreLimit.Location = New System.Drawing.Point(6, 123)
        Me.txtGameTypeDmScoreLimit.Name = "txtGameTypeDmScoreLimit"
        Me.txtGameTypeDmScoreLimit.Size = New System.Drawing.Size(37, 20)
        Me.txtGameTypeDmScoreLimit.TabIndex = 18
        Me.txtGameTypeDmScoreLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGameTypeDmNumberOfLives
        '
        Me.lblGameTypeDmNumberOfLives.AutoSize = True
    End Sub

End Class
