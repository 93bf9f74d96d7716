' Handles the game-type settings controls for Search and Destroy and Twar. Each numeric text box
' filters typed keys down to digits, minus and backspace. Any accepted key sets the matching flag
' on DC and paints the box in the dirty colours, and the hot-potato combo does the same on any
' selection change. The two Twar buttons send a fixed list of server variable names through
' Socket_Send_Message, advance sslProgress once per name, and call DC.ReSet_GameTypes only when
' the first reply is exactly "OK". Whatever the reply, the progress bar ends full and LawnGreen
' and the cursor returns to default.
Imports MySql.Data.MySqlClient
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Game Type"
#Region "Search and Destroy"
    ''' <summary>
    ''' Round limit key filter. An accepted key marks the field dirty before the character reaches
    ''' the box, so the flag is set even when the key changes nothing, such as a backspace in an
    ''' empty box.
    ''' </summary>
    Private Sub txtGameTypeSabRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabRoundLimit.KeyPress
        Select Case e.KeyChar
            ' Digits, the minus sign and backspace pass through. The minus is accepted at any
            ' position, so text such as 1-2 can be typed.
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabRoundLimit = True
                With txtGameTypeSabRoundLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                ' Setting Handled stops the control from inserting the character, so a rejected
                ' key leaves both the text and the dirty flag as they were.
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Score limit filter, with the same rules as the round limit box. Accepted keys set
    ''' DC.txtGameTypeSabScoreLimit and recolour this box.
    ''' </summary>
    Private Sub txtGameTypeSabScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabScoreLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabScoreLimit = True
                With txtGameTypeSabScoreLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Time limit filter, with the same accepted keys. The dirty flag stays set once raised,
    ''' because nothing here clears it.
    ''' </summary>
    Private Sub txtGameTypeSabTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabTimeLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabTimeLimit = True
                With txtGameTypeSabTimeLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Wave respawn delay filter, with the same accepted keys and the same dirty marking.
    ''' </summary>
    Private Sub txtGameTypeSabWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabWaveRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabWaveRespawnDelay = True
                With txtGameTypeSabWaveRespawnDelay
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Round switch filter, with the same digit, minus and backspace rule.
    ''' </summary>
    Private Sub txtGameTypeSabRoundSwitch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabRoundSwitch.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabRoundSwitch = True
                With txtGameTypeSabRoundSwitch
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Any change of selected index marks the combo dirty. This includes changes made from code,
    ''' because the handler does not check where the change came from.
    ''' </summary>
    Private Sub cmbGameTypeSabHotPotato_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGameTypeSabHotPotato.SelectedIndexChanged
        DC.cmbGameTypeSabHotPotato = True
        With cmbGameTypeSabHotPotato
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' Plant time filter, with the same accepted keys. Only keystrokes pass through this check.
    ''' </summary>
    Private Sub txtGameTypeSabPlantTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabPlantTime.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabPlantTime = True
                With txtGameTypeSabPlantTime
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Bomb timer filter, with the same accepted keys and dirty colours.
    ''' </summary>
    Private Sub txtGameTypeSabBombTimer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabBombTimer.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabBombTimer = True
                With txtGameTypeSabBombTimer
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Defuse time filter, the last Search and Destroy field, with the same rules as the others.
    ''' </summary>
    Private Sub txtGameTypeSabDefuseTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabDefuseTime.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeSabDefuseTime = True
                With txtGameTypeSabDefuseTime
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
#End Region
#Region "Twar"
    ''' <summary>
    ''' Twar fetch. The first variable doubles as a connection check: only its reply is inspected,
    ''' and the replies to the other fourteen sends are discarded.
    ''' </summary>
    Private Sub cmdGameTpyeGetTwar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetTwar.Click
        Dim Response As String = ""
        ' The red bar and wait cursor show that the fetch is running. The maximum of 15 matches
        ' the fifteen sends, so the bar reads 15 after the last one.
        Me.Cursor = Cursors.WaitCursor
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        sslProgress.Maximum = 15
        Response = Socket_Send_Message("scr_twar_numlives")
        ' Any reply other than exactly OK, including an empty string, skips every later send and
        ' the reset. The bar then stays at 0 until the lines after End If fill it.
        If Response = "OK" Then
            sslProgress.Value += 1
            Socket_Send_Message("scr_twar_globalbattlechatterprobability")
            sslProgress.Value += 1
            Socket_Send_Message("scr_twar_roundlimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_twar_scorelimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_twar_timelimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_twar_roundswitch")
            sslProgress.Value += 1
            Socket_Send_Message("twar_captureTime")
            sslProgress.Value += 1
            Socket_Send_Message("twar_captureAccelBonus")
            sslProgress.Value += 1
            Socket_Send_Message("twar_finalFightFlagRespawnPenalty")
            sslProgress.Value += 1
            Socket_Send_Message("twar_captureAccelLimit")
            sslProgress.Value += 1
            Socket_Send_Message("twar_finalFightTimeLimit")
            sslProgress.Value += 1
            Socket_Send_Message("twar_neutralFlagLockTime")
            sslProgress.Value += 1
            Socket_Send_Message("twar_secondaryInfluencerBonus")
            sslProgress.Value += 1
            Socket_Send_Message("twar_showEnemyCount")
            sslProgress.Value += 1
            Socket_Send_Message("twar_spawnPointFacingAngle")
            sslProgress.Value += 1
            ' Reached only after all fifteen sends have been issued in this fixed order.
            DC.ReSet_GameTypes()
        End If
        ' Setting the value to 0 and then to Maximum shows a full green bar on success and failure
        ' alike. The colour therefore marks that the fetch finished, not that it succeeded.
        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Momentum fetch, following the same pattern with twelve variables and a maximum of 12. The
    ''' reply to twar_momentumArtillery gates the rest.
    ''' </summary>
    Private Sub cmdGameTpyeGetTwarMomentum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetTwarMomentum.Click
        Dim Response As String = ""
        Me.Cursor = Cursors.WaitCursor
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        sslProgress.Maximum = 12
        ' Only this reply is kept. The eleven later sends ignore their results, so a failure
        ' partway through goes unnoticed here.
        Response = Socket_Send_Message("twar_momentumArtillery")
        If Response = "OK" Then
            sslProgress.Value += 1

            Socket_Send_Message("twar_momentumBlitzkriegTime")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumDogs")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumEnabled")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumFlagCap")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumKamikaze")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumKillPlayer")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumMax")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumMaxMultiplier")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumMultiplierBonus")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumMultiplierBonusLimit")
            sslProgress.Value += 1
            Socket_Send_Message("twar_momentumRadar")
            sslProgress.Value += 1

            ' Called only when the artillery query replied OK, after the twelfth step.
            DC.ReSet_GameTypes()
        End If
        ' The same unconditional finish as the Twar fetch. The bar is green and full, and the
        ' cursor is restored, even when the first reply failed.
        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The lives box uses the same key filter as the Search and Destroy fields, setting
    ''' DC.txtGameTypeTwarNoOfLives on any accepted key.
    ''' </summary>
    Private Sub txtGameTypeTwarNoOfLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarNoOfLives.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "-", vbBack
                DC.txtGameTypeTwarNoOfLives = True
                With txtGameTypeTwarNoOfLives
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
#End Region
#End Region
End Class
