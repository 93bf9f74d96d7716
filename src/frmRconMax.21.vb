' Handles form events for quick-message colour buttons, numeric settings boxes and two "get
' settings" buttons. The colour buttons each pass one digit string to LcmQuickMessageColourCode.
' The numeric boxes and the multi-bomb combo record edits as flags on DC and repaint the control
' in the shared MyColourDataDirtyBG and MyColourDataDirtyText colours. The two get buttons send a
' fixed series of scr_ctf_ or scr_sab_ setting names through Socket_Send_Message while driving the
' sslProgress bar and the wait cursor. In each series the first reply decides whether the rest are
' sent and whether DC.ReSet_GameTypes runs.
Imports System.Net.Sockets


Imports System.Management

Imports MySql.Data.MySqlClient

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The five colour handlers differ only in the digit they pass, from "5" for this button up to
    ''' "9" for the last one; the shared helper does the work.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageCyan.Click
        LcmQuickMessageColourCode("5")
    End Sub
    Private Sub cmdMessagesQuickMessagePink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagePink.Click
        LcmQuickMessageColourCode("6")
    End Sub
    Private Sub cmdMessagesQuickMessagWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagWhite.Click
        LcmQuickMessageColourCode("7")
    End Sub
    Private Sub cmdMessagesQuickMessagGrey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagGrey.Click
        LcmQuickMessageColourCode("8")
    End Sub
    Private Sub cmdMessagesQuickMessagOdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagOdd.Click
        LcmQuickMessageColourCode("9")
    End Sub

    ''' <summary>
    ''' Only digits, minus and backspace (Chr(8)) get through; setting e.Handled for any other key
    ''' stops the character from reaching the box. Each allowed key, including a backspace on an
    ''' empty box, sets the field's DC flag and paints the box in the dirty colours. Text put in by
    ''' code or by pasting does not raise KeyPress, so it is not flagged here.
    ''' </summary>
    Private Sub txtGameTypeSdRoundSwitch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdRoundSwitch.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeSdRoundSwitch = True
                txtGameTypeSdRoundSwitch.BackColor = MyColourDataDirtyBG
                txtGameTypeSdRoundSwitch.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' SelectedIndexChanged also fires when code changes the selection, so filling or resetting
    ''' this combo from code flags it dirty too.
    ''' </summary>
    Private Sub cmbGameTypeSdMultiBomb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGameTypeSdMultiBomb.SelectedIndexChanged
        DC.cmbGameTypeSdMultiBomb = True
        cmbGameTypeSdMultiBomb.BackColor = MyColourDataDirtyBG
        cmbGameTypeSdMultiBomb.ForeColor = MyColourDataDirtyText
    End Sub
    ''' <summary>
    ''' Same key filter and dirty marking as the round-switch box, applied to the plant time field.
    ''' </summary>
    Private Sub txtGameTypeSdPlantTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdPlantTime.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeSdPlantTime = True
                txtGameTypeSdPlantTime.BackColor = MyColourDataDirtyBG
                txtGameTypeSdPlantTime.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter as above; a typed "-" is accepted at any position, so parsing the text later
    ''' must handle a sign that is not at the front.
    ''' </summary>
    Private Sub txtGameTypeSdBombTimer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdBombTimer.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeSdBombTimer = True
                txtGameTypeSdBombTimer.BackColor = MyColourDataDirtyBG
                txtGameTypeSdBombTimer.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter and dirty marking as the other numeric boxes, for the defuse time field.
    ''' </summary>
    Private Sub txtGameTypeSdDefuseTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdDefuseTime.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeSdDefuseTime = True
                txtGameTypeSdDefuseTime.BackColor = MyColourDataDirtyBG
                txtGameTypeSdDefuseTime.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Asks the server for the twelve CTF settings one at a time, showing progress on the status
    ''' bar.
    ''' </summary>
    Private Sub cmdGameTpyeGetCtf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetCtf.Click
        Dim returned As String = ""
        Me.Cursor = Cursors.WaitCursor '<---------- BUSY CURSOR
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        ' Maximum is set to 0 and then to 12 while Value is already 0, so the bar starts empty on
        ' a 12-step scale.
        sslProgress.Maximum = 0
        sslProgress.Maximum = 12
        ' LISTING SETTINGS == SCR_CTF_SCORELIMIT
        returned = Socket_Send_Message("scr_ctf_scorelimit")
        ' On success, Value rises once before each of the eleven further queries and once more at
        ' the end: 11 + 1 = 12, which matches Maximum.
        If returned = "OK" Then
            ' LISTING SETTINGS == SCR_CTF_WAVERESPAWNDELAY
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_waverespawndelay")
            ' LISTING SETTINGS == SCR_CTF_TIMELIMIT
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_timelimit")
            ' LISTING SETTINGS == SCR_CTF_NUMLIVES
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_numlives")
            ' LISTING SETTINGS == SCR_CTF_GLOBALBATTLECHATTERPROBABILITY
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_globalbattlechatterprobability")
            ' LISTING SETTINGS == SCR_CTF_ROUNDLIMIT
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_roundlimit")
            ' LISTING SETTINGS == SCR_CTF_PLAYERRESPAWNDELAY
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_playerrespawndelay")
            ' LISTING SETTINGS == SCR_CTF_ROUNDSWITCH
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_roundswitch")
            ' LISTING SETTINGS == SCR_CTF_ENEMYCARRIERVISIBLE
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_enemycarriervisible")
            ' LISTING SETTINGS == SCR_CTF_FLAGRESPAWNTIME
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_flagrespawntime")
            ' LISTING SETTINGS == SCR_CTF_IDLEFLAGRETURNTIME
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_idleflagreturntime")
            ' LISTING SETTINGS == SCR_CTF_TOUCHRETURN
            sslProgress.Value += 1
            Socket_Send_Message("scr_ctf_touchreturn")
            sslProgress.Value += 1
            ' Reached only when all twelve queries have been sent, so a failed first query leaves
            ' the game-type state as it was.
            DC.ReSet_GameTypes()
        End If
        ' Both paths end here, so the bar is shown full in green even when the first reply was not
        ' "OK"; only the missing game-type reset tells the two cases apart.
        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum
        ' The cursor is restored only on normal exit; an exception from Socket_Send_Message would
        ' leave the wait cursor showing.
        Me.Cursor = Cursors.Default '<---------- BUSY CURSOR
    End Sub
    ''' <summary>
    ''' Same pattern as the CTF button, for the twelve SAB settings, with the score limit query as
    ''' the gate.
    ''' </summary>
    Private Sub cmdGameTpyeGetSab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetSab.Click
        Dim returned As String = ""
        Me.Cursor = Cursors.WaitCursor '<---------- BUSY CURSOR
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        sslProgress.Maximum = 12
        ' LISTING SETTINGS == SCR_SAB_SCORELIMIT
        returned = Socket_Send_Message("scr_sab_scorelimit")
        ' The eleven queries after the gate are the same as in the CTF list up to round switch,
        ' then hot potato, plant time, bomb timer and defuse time; with the final step that makes
        ' 12 increments, which matches Maximum.
        If returned = "OK" Then
            ' LISTING SETTINGS == SCR_SAB_WAVERESPAWNDELAY
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_waverespawndelay")
            ' LISTING SETTINGS == SCR_SAB_TIMELIMIT
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_timelimit")
            ' LISTING SETTINGS == SCR_SAB_NUMLIVES
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_numlives")
            ' LISTING SETTINGS == SCR_SAB_GLOBALBATTLECHATTERPROBABILITY
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_globalbattlechatterprobability")
            ' LISTING SETTINGS == SCR_SAB_ROUNDLIMIT
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_roundlimit")
            ' LISTING SETTINGS == SCR_SAB_PLAYERRESPAWNDELAY
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_playerrespawndelay")
            ' LISTING SETTINGS == SCR_SAB_ROUNDSWITCH
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_roundswitch")
            ' LISTING SETTINGS == SCR_SAB_HOTPOTATO
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_hotpotato")
            ' LISTING SETTINGS == SCR_SAB_PLANTTIME
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_planttime")
            ' LISTING SETTINGS == SCR_SAB_BOMBTIMER
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_bombtimer")
            ' LISTING SETTINGS == SCR_SAB_DEFUSETIME
            sslProgress.Value += 1
            Socket_Send_Message("scr_sab_defusetime")
            sslProgress.Value += 1
            ' As with CTF, this runs only after every SAB query has been sent.
            DC.ReSet_GameTypes()
        End If
        ' The bar ends full and green whether or not the first reply was "OK".
        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum
        Me.Cursor = Cursors.Default '<---------- BUSY CURSOR
    End Sub
    ''' <summary>
    ''' The CTF number-of-lives box uses the same digits, minus and backspace filter and sets its
    ''' own DC flag.
    ''' </summary>
    Private Sub txtGameTypeCtfNumberOfLives_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfNumberOfLives.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeCtfNumberOfLives = True
                txtGameTypeCtfNumberOfLives.BackColor = MyColourDataDirtyBG
                txtGameTypeCtfNumberOfLives.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter for the CTF battle chatter probability; it accepts whole numbers only, because a
    ''' decimal point is rejected.
    ''' </summary>
    Private Sub txtGameTypeCtfGlobalBattleChatterProbability_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfGlobalBattleChatterProbability.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeCtfGlobalBattleChatterProbability = True
                txtGameTypeCtfGlobalBattleChatterProbability.BackColor = MyColourDataDirtyBG
                txtGameTypeCtfGlobalBattleChatterProbability.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter and dirty marking, for the CTF player respawn delay box.
    ''' </summary>
    Private Sub txtGameTypeCtfPlayerRespawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfPlayerRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeCtfPlayerRespawnDelay = True
                txtGameTypeCtfPlayerRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeCtfPlayerRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter and dirty marking, for the CTF round limit box.
    ''' </summary>
    Private Sub txtGameTypeCtfRoundLimit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfRoundLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8) 'Allow
                DC.txtGameTypeCtfRoundLimit = True
                txtGameTypeCtfRoundLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeCtfRoundLimit.ForeColor = MyColourDataDirtyText
            Case Else 'Disallow
                e.Handled = True
        End Select
    End Sub

End Class
