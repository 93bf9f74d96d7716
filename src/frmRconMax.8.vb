Imports System.Management
Imports System.text

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This gives every listed input, list and grid the colour pair for unchanged data. The only
    ''' exception is the dirty-data sample on the settings page. The four MyColourData fields are
    ''' read once here, so a change to them shows only after this method runs again. Running it
    ''' again also turns any field showing the dirty colours back to the clean pair.
    ''' </summary>
    Private Sub Set_Up_Control_Colours()

        'Messages Messages page colour control
        txtMessagesMessages.BackColor = MyColourDataCleanBG
        ' The messages box is the only control set before the With blocks that gets both colours.
        ' The grids just below get a background only.
        txtMessagesMessages.ForeColor = MyColourDataCleanText

        ' Only the background of the default cell style is set for these three grids. Their cell
        ' text keeps the grid's default colour, not MyColourDataCleanText. A cell, row or column
        ' with its own Style.BackColor keeps that colour instead of this one.
        dgvLcmChatData.DefaultCellStyle.BackColor = MyColourDataCleanBG
        dgvLcmPlayers.DefaultCellStyle.BackColor = MyColourDataCleanBG
        dgvApproverPlayers.DefaultCellStyle.BackColor = MyColourDataCleanBG

        'the following display data that is stored so could eventually be BackColor and ForeColor also
        With lbGameTypeGameType 'only gets the stored BG clean and text clean at present 
            ' This list box takes the same pair as the text boxes even though its entries are
            ' picked rather than typed, so a picked value looks like stored data.
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText
        End With

        ' Each With block below sets both the background and text colour. A control added to the
        ' form gets the clean colours only if a block for it is added to this method.
        With txtGameTypeTwarBattleChatter
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarCaptureAccelBonus
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarCaptureAccelLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarCaptureTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarFinalFlightFlagRespawnPenalty
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarFinalFlightTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMartillery
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMblitzriegTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMdogs
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMflagCap
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMkamikaze
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMkillPlayer
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMmax
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMmaxMultiplier
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMmultiplierBonus
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMmultiplierBonusLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarMradar
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarNeutralFlagLockTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarNoOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarRoundSwitch
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarSecondaryInfluencerBonus
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbGameTypeTwarShowEnemyCount
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarSpawnPointFacingAngle
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTwarTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbGameTypeTwarMenabled
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ''SAB

        With txtGameTypeSabNumberOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabWaveRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabRoundSwitch
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbGameTypeSabHotPotato
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabPlantTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabBombTimer
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSabDefuseTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ''CTF

        With txtGameTypeCtfNumberOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfWaveRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfRoundSwitch
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbGameTypeCtfEnemyCarrier
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfFlagRespawnTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfIdleFlagReturnTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeCtfTouchReturn
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ''SD

        With txtGameTypeSdRoundSwitch
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbGameTypeSdMultiBomb
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdPlantTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdBombTimer
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdDefuseTime
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdNumberOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeSdWaveRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ''KOTH

        With txtGameTypeKothGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeKothNumberOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeKothPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeKothRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeKothScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeKothTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeKothWaveRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ''DM

        With txtGameTypeDmGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDmNumberOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDmPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDmRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDmScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDmTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDmWaveRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        ''DOM

        With txtGameTypeDomGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDomNumberOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDomPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDomRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDomScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDomTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeDomWaveRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ''TDM

        With txtGameTypeTdmGlobalBattleChatterProbability
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTdmNumberOfLives
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTdmPlayerRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTdmRoundLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTdmScoreLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTdmTimeLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtGameTypeTdmWaveRespawnDelay
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        ''LCM

        With txtLcmMyIP
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtLcmMyPort
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        ''SETTINGS

        With txtSettingsCleanDataEg
            ' This is the clean half of the settings preview pair; it shows the same colours every
            ' clean field below gets.
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ' This is the only control here that gets the dirty pair. It previews the edited-data
        ' colours beside the clean sample, so giving it the clean pair would make the two samples
        ' look the same.
        With txtSettingsDirtyDataEg
            .BackColor = MyColourDataDirtyBG           'control area for textboxes BG
            .ForeColor = MyColourDataDirtyText         'control area for textboxes Foreground(text)
        End With

        With lbSettingsStatusInfo
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtSettingsAdminName
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        'PLAYERS

        With txtPlayerMessageText
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        'automatic refresh of player list
        With cmbPlayerListAutoUpdateInterval
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        'Maps rotation 
        dgvMapsRotation.Rows.Clear()

        With lbMaps
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ' Setting a cell's own Style overrides the grid's DefaultCellStyle, and only the cRotation
        ' column is styled, so the other columns in the rotation grid keep their default colours.
        ' Item needs a column named "cRotation"; if the column is renamed, this line throws
        ' ArgumentException. The loop only reaches rows still in the grid after the Rows.Clear
        ' call above, so rows added later take the grid's default colours unless they are coloured
        ' where they are added.
        For Each xRow As DataGridViewRow In dgvMapsRotation.Rows
            dgvMapsRotation.Item("cRotation", xRow.Index).Style.BackColor = MyColourDataCleanBG           'control area for textboxes BG
            dgvMapsRotation.Item("cRotation", xRow.Index).Style.ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        Next

        With lstMapsGameType
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        ' This throws ArgumentOutOfRangeException when lstMapsGameType has no items, so the list
        ' must be filled before this method runs. If the index changes, this assignment raises
        ' SelectedIndexChanged, so that handler runs from inside colour setup.
        lstMapsGameType.SelectedIndex = 0


        'MY SERVER TREEVIEW
        'TREE VIEW SERVERS OPTIONS
        With tvMyServers

            ' Tree nodes with no colours of their own draw with the tree's BackColor and
            ' ForeColor. A node given its own colours keeps them after this runs.
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        'CONNECT
        With txtConnectMessage

            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtConnectMessageResponce

            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        'SERVERS tab - generics
        With txtServerGenPbVer
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        With txtServerGenProtocol
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenAdmin
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenEmail
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenGameName
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenGameType
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenHostName
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServergenLocation
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenMap
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenMaxClients
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenMaxPing
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenMaxRate
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenMinPing
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenPrivateClients
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenPrivatePassword
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenServerPassword
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenShortVer
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGentTempBanDuration
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenWebSite
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenConnectTimeOut
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenTimeOut
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenReConnectLimit
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtServerGenPublicClients
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbServerGenVoiceQuality
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        'LCM
        'other settings

        With txtLcmSettingsArchiveDelim
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtLcmSettingsGreeting
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtLcmSettingsKickReason
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtLcmSettingsLogReadFreq
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtLcmSettingsWarning
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With txtLcmSettingsWarningFinal
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbLcmSettingsKickAt
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

        With cmbLcmSettingsWarnAt
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        'LCM Overview
        With cmbLcmBindCheckFreq
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With


        'RA commands   - list box
        With lslRaCommands
            .BackColor = MyColourDataCleanBG           'control area for textboxes BG
            .ForeColor = MyColourDataCleanText         'control area for textboxes Foreground(text)
        End With

    End Sub

End Class
