' Handles a group of the form's events: reading game-type settings from the server, loading and
' saving the chat monitor's bad and good word lists, storing chat monitor settings, sending admin
' chat, and filtering keystrokes on team deathmatch fields. The three Get buttons send a fixed
' series of server variable queries through Socket_Send_Message and advance sslProgress one step
' per query. The word list buttons read or write a file through Read_Word_File and Save_Word_File,
' then rebuild the shared LcmWordsBad and LcmWordsGood arrays and their exists flags. The settings
' controls copy their value into a shared field and then call LCM_Settings_Save_File, so the saved
' file follows each change.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries the seven scr_dm_ values in a fixed order, and only the first reply is checked. If
    ''' it is exactly "OK", the other six are sent without their replies being read, and
    ''' DC.ReSet_GameTypes is called last. On success the bar steps from 0 to 7, matching the
    ''' Maximum of 7.
    ''' </summary>
    Private Sub cmdGameTpyeGetDm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetDm.Click
        Dim sTemp As String = ""

        Me.Cursor = Cursors.WaitCursor
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        sslProgress.Maximum = 7

        sTemp = Socket_Send_Message("scr_dm_scorelimit")

        ' Any reply other than "OK" to the first query skips the other six queries and the
        ' DC.ReSet_GameTypes call.
        If sTemp <> "OK" Then
        Else
            sslProgress.Value += 1
            Socket_Send_Message("scr_dm_waverespawndelay")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dm_timelimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dm_numlives")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dm_globalbattlechatterprobability")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dm_roundlimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dm_playerrespawndelay")
            sslProgress.Value += 1
            DC.ReSet_GameTypes()
        End If

        ' Value goes back to 0 before the colour change and is then set to Maximum, so the bar
        ' ends full and green whether or not the later queries were sent.
        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same sequence as the deathmatch button, using the scr_dom_ names; the first reply alone
    ''' decides whether the rest are sent.
    ''' </summary>
    Private Sub cmdGameTpyeGetDom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetDom.Click
        Dim sTemp As String = ""

        Me.Cursor = Cursors.WaitCursor
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        sslProgress.Maximum = 7

        sTemp = Socket_Send_Message("scr_dom_scorelimit")

        If sTemp <> "OK" Then
        Else
            sslProgress.Value += 1
            Socket_Send_Message("scr_dom_waverespawndelay")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dom_timelimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dom_numlives")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dom_globalbattlechatterprobability")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dom_roundlimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_dom_playerrespawndelay")
            sslProgress.Value += 1
            DC.ReSet_GameTypes()
        End If

        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds LcmWordsBad from the bad word file and shows the raw text. Each kept line is a
    ''' two-character code, a bar, then the word: "ab|word" gives LcmWordsBad(0, n) = "ab" and
    ''' LcmWordsBad(1, n) = "word". Lines of any other shape are dropped without notice.
    ''' </summary>
    Private Sub cmdLcmBadWordsReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcmBadWordsReload.Click
        Dim sData As String = ""
        Dim sArray() As String
        Dim sWord As String
        Dim iCount As Integer = 0

        sData = Read_Word_File("bad")
        txtLcmBadWords.Text = sData

        ' Lines split on CR and on LF, as a text box under Mono ends its lines with LF alone; the
        ' empty pieces between CR and LF are skipped below.
        sArray = sData.Split(New Char() {vbCr, vbLf})
        ' The list is reset to a single empty column, so a reload never keeps entries from the
        ' previous read.
        ReDim LcmWordsBad(1, 0)
        bLcmBadWordsExist = False
        For Each sWord In sArray
            sWord = sWord.Trim

            ' InStr is 1-based, so the bar must be the third character, and a length over 4 leaves
            ' at least two characters for the word: "ab|w" is skipped and "ab|wo" is kept.
            If sWord.Length > 4 And InStr(sWord, "|") = 3 Then
                ' An unset String compares equal to Nothing, so the first kept line fills the
                ' column 0 that the ReDim left empty.
                If LcmWordsBad(0, 0) = Nothing Then
                    LcmWordsBad(0, 0) = Mid(sWord, 1, 2)
                    LcmWordsBad(1, 0) = sWord.Remove(0, 3)
                    ' The flag is set here and cleared with the list above, so it follows what was read.
                    bLcmBadWordsExist = True
                Else
                    ' ReDim Preserve can only grow the last dimension, so codes and words sit in
                    ' rows 0 and 1 and entries run along the second dimension; with columns 0 to 2
                    ' filled, iCount is 3.
                    iCount = UBound(LcmWordsBad, 2) + 1
                    ReDim Preserve LcmWordsBad(1, iCount)
                    LcmWordsBad(0, iCount) = Mid(sWord, 1, 2)
                    LcmWordsBad(1, iCount) = sWord.Remove(0, 3)
                End If
            End If
        Next sWord
    End Sub

    ''' <summary>
    ''' Rebuilds LcmWordsGood from the good word file in the same way, one trimmed word per line.
    ''' Lines of one character or fewer are skipped, and so are the empty pieces left by the CR/LF
    ''' split.
    ''' </summary>
    Private Sub cmdLcmGoodWordsReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcmGoodWordsReload.Click
        Dim sData As String = ""
        Dim sArray() As String
        Dim sWord As String
        Dim iCount As Integer = 0

        sData = Read_Word_File("good")
        txtLcmGoodWords.Text = sData

        sArray = sData.Split(New Char() {vbCr, vbLf})
        ' Starts from one Nothing slot with the flag cleared, so an empty file or one with only
        ' short lines leaves bLcmGoodWordsExist False.
        ReDim LcmWordsGood(0)
        bLcmGoodWordsExist = False

        For Each sWord In sArray
            sWord = sWord.Trim

            If sWord.Length > 1 Then
                ' The first kept word goes into the empty slot left by the ReDim and sets the
                ' exists flag; each later word is appended.
                If LcmWordsGood(0) = Nothing Then
                    LcmWordsGood(0) = sWord
                    bLcmGoodWordsExist = True
                Else
                    ' Length is one past the last index: with 3 words, iCount is 3 and the array
                    ' grows to indexes 0 to 3.
                    iCount = LcmWordsGood.Length
                    ReDim Preserve LcmWordsGood(iCount)
                    LcmWordsGood(iCount) = sWord
                End If
            End If
        Next sWord
    End Sub

    ''' <summary>
    ''' Saves the text box exactly as typed, then reloads it so the array in memory matches what the
    ''' file now holds.
    ''' </summary>
    Private Sub cmdLcmBadWordsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcmBadWordsSave.Click
        Save_Word_File("bad", txtLcmBadWords.Text)
        cmdLcmBadWordsReload_Click(Me, e)
    End Sub

    Private Sub cmdLcmGoodWordsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcmGoodWordsSave.Click
        Save_Word_File("good", txtLcmGoodWords.Text)
        cmdLcmGoodWordsReload_Click(Me, e)
    End Sub

    ''' <summary>
    ''' When the text equals the fixed string, four admin message controls become visible; nothing
    ''' in this handler hides them again.
    ''' </summary>
    Private Sub txtSystemAdminPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSystemAdminPassword.TextChanged
        If txtSystemAdminPassword.Text = "ADMIN_PASSWORD_PLACEHOLDER" Then
            chkSystemShowMessages.Visible = True
            txtAdminMessagesSelectedMessages.Visible = True
            cmdSystemAdminMessageClear.Visible = True
            lbAdminMessages.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Saving waits until the mouse is released, so dragging the slider updates the timer without
    ''' writing the file at every step.
    ''' </summary>
    Private Sub tbLcmSettingsReadFreq_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbLcmSettingsReadFreq.MouseUp
        LCM_Settings_Save_File()
    End Sub

    Private Sub tbLcmSettingsReadFreq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLcmSettingsReadFreq.ValueChanged
        iLcmLogReadFreq = tbLcmSettingsReadFreq.Value
        txtLcmSettingsLogReadFreq.Text = iLcmLogReadFreq
        ' Value is in seconds and Interval is in milliseconds, so 5 gives 5000. Timer.Interval
        ' accepts only values of 1 or more, so the slider's minimum must not be 0.
        tmrLCM.Interval = iLcmLogReadFreq * 1000
    End Sub

    ''' <summary>
    ''' These check box handlers run on Click, after Checked has already toggled, so each one stores
    ''' the new state and saves the settings at once.
    ''' </summary>
    Private Sub chkLcmSettingsUseOW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseOW.Click
        bLcmUseOW = chkLcmSettingsUseOW.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsUseCW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseCW.Click
        bLcmUseCW = chkLcmSettingsUseCW.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsUseKI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseKI.Click
        bLcmUseKI = chkLcmSettingsUseKI.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsUseTI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseTI.Click
        bLcmUseTI = chkLcmSettingsUseTI.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsUseBI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseBI.Click
        bLcmUseBI = chkLcmSettingsUseBI.Checked
        LCM_Settings_Save_File()
    End Sub

    ''' <summary>
    ''' The text is trimmed before it is stored, and the settings file is written on every loss of
    ''' focus, even when nothing was edited.
    ''' </summary>
    Private Sub txtLcmSettingsGreeting_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLcmSettingsGreeting.LostFocus
        sLcmPlayerGreeting = txtLcmSettingsGreeting.Text.Trim
        LCM_Settings_Save_File()
    End Sub

    Private Sub txtLcmSettingsWarningFinal_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLcmSettingsWarningFinal.LostFocus
        sLcmMessageWarningFinal = txtLcmSettingsWarningFinal.Text.Trim
        LCM_Settings_Save_File()
    End Sub

    Private Sub txtLcmSettingsWarning_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLcmSettingsWarning.LostFocus
        sLcmMessageWarning = txtLcmSettingsWarning.Text.Trim
        LCM_Settings_Save_File()
    End Sub

    Private Sub txtLcmSettingsKickReason_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLcmSettingsKickReason.LostFocus
        sLcmMessageKickReason = txtLcmSettingsKickReason.Text.Trim
        LCM_Settings_Save_File()
    End Sub

    Private Sub cmbLcmSettingsWarnAt_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLcmSettingsWarnAt.SelectionChangeCommitted
        ' The user's pick only; the picked item, as .NET may still hold the old Text here.
        iLcmWarnAt = CInt(cmbLcmSettingsWarnAt.SelectedItem)
        LCM_Settings_Save_File()
    End Sub

    Private Sub cmbLcmSettingsWarnAt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLcmSettingsWarnAt.SelectedIndexChanged
        ' CInt needs every item in this list to be numeric text; saving happens on the user's pick.
        iLcmWarnAt = CInt(cmbLcmSettingsWarnAt.Text)
    End Sub

    ''' <summary>
    ''' Works like the warn list: SelectedItem holds the user's pick here, and only this handler
    ''' saves.
    ''' </summary>
    Private Sub cmbLcmSettingsKickAt_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLcmSettingsKickAt.SelectionChangeCommitted
        iLcmKickAt = CInt(cmbLcmSettingsKickAt.SelectedItem)
        LCM_Settings_Save_File()
    End Sub

    Private Sub cmbLcmSettingsKickAt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLcmSettingsKickAt.SelectedIndexChanged
        ' CInt needs every item in this list to be numeric text; saving happens on the user's pick.
        iLcmKickAt = CInt(cmbLcmSettingsKickAt.Text)
    End Sub

    ''' <summary>
    ''' Each kick type button stores its own fixed keyword in sLcmCwKickType and then saves; the
    ''' three handlers differ only in that string.
    ''' </summary>
    Private Sub rbLcmSettingsCwKickTypeKick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmSettingsCwKickTypeKick.Click
        sLcmCwKickType = "kickonly"
        LCM_Settings_Save_File()
    End Sub

    Private Sub rbLcmSettingsCwKickTypeTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmSettingsCwKickTypeTemp.Click
        sLcmCwKickType = "tempban"
        LCM_Settings_Save_File()
    End Sub

    Private Sub rbLcmSettingsCwKickTypeBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmSettingsCwKickTypeBan.Click
        sLcmCwKickType = "ban"
        LCM_Settings_Save_File()
    End Sub

    ''' <summary>
    ''' Logs an admin message in dtLcmChat, then sends it to the server either as a public say or as
    ''' a whisper to the selected player.
    ''' </summary>
    Private Sub cmdLcmQuickMessageSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcmQuickMessageSend.Click
        Dim dr As DataRow
        Dim sTimeStamp As String
        Dim sTemp As String
        Dim iSlot As Integer

        ' hh is the 12-hour clock and the pattern has no AM/PM marker, so 13:05 and 01:05 both
        ' show as 01:05.
        sTimeStamp = Format(Now, "yy-MM-dd hh:mm:ss")
        sTemp = txtLcmMessagesQuickMessage.Text.Trim
        iSlot = 999
        ' The box is cleared before the empty check, so input made only of spaces is wiped and
        ' nothing is logged or sent.
        txtLcmMessagesQuickMessage.Text = ""
        If sTemp.Length = 0 Then Exit Sub

        ' The row is added before the name prefix and before the whisper target is checked, so the
        ' log holds the unprefixed text, and it is logged even when no player row is selected and
        ' nothing gets sent.
        dr = dtLcmChat.NewRow()
        dr.Item("Date") = sTimeStamp
        dr.Item("Rec") = "A"
        dr.Item("Slot") = ""
        dr.Item("Player") = "ADMIN"
        dr.Item("Bad") = ""
        dr.Item("Infraction") = ""
        dr.Item("Chat") = sTemp
        dtLcmChat.Rows.Add(dr)

        ' With the option on and a name of "Admin", the message "hi" becomes "Admin:- hi".
        If chkSettingsUseAdminNameAsPrefix.Checked And txtSettingsAdminName.Text <> "" Then
            sTemp = txtSettingsAdminName.Text & ":- " & sTemp
        End If

        ' bLcmWhisper is kept in step with the whisper check box by chkLcmWhisper_Click.
        If Not bLcmWhisper Then
            sTemp = "say " & sTemp
        Else
            If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
            ' Grid slots are one higher than the slot number the tell command takes, so a Slot
            ' cell of 5 sends "tell 4 ...".
            iSlot = CInt(dgvLcmPlayers.Rows(dgvLcmPlayers.CurrentRow.Index).Cells("Slot").Value - 1)
            sTemp = "tell " & CStr(iSlot) & " " & sTemp
        End If

        Socket_Send_Message(sTemp)

        ' Moving the current cell to the first column of the last row scrolls the grid to the
        ' newest line; with two rows or fewer, nothing moves.
        If bLcmAutoScoll Then
            If dgvLcmChatData.Rows.Count > 2 Then
                dgvLcmChatData.CurrentCell = dgvLcmChatData.Item(0, dgvLcmChatData.Rows.Count - 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter sends the message the same way the button does, passing the KeyEventArgs on as the
    ''' EventArgs.
    ''' </summary>
    Private Sub txtLcmMessagesQuickMessage_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLcmMessagesQuickMessage.KeyDown
        Select Case (e.KeyCode)
            Case Keys.Enter
                cmdLcmQuickMessageSend_Click(Me, e)
        End Select
    End Sub

    ''' <summary>
    ''' The red background shows that quick messages will go as whispers to the selected player
    ''' rather than to everyone.
    ''' </summary>
    Private Sub chkLcmWhisper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmWhisper.Click
        bLcmWhisper = chkLcmWhisper.Checked
        If bLcmWhisper Then
            chkLcmWhisper.BackColor = Color.Red
        Else
            chkLcmWhisper.BackColor = gbLcmQuickMessage.BackColor
        End If
    End Sub

    Private Sub chkLcmSettingsCheckChat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsCheckChat.Click
        bLcmCheckChat = chkLcmSettingsCheckChat.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsUseGood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseGood.Click
        bLcmUseGoodWordList = chkLcmSettingsUseGood.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsExactMatxgGoodWords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsExactMatxgGoodWords.Click
        bLcmExactMatchGoodWords = chkLcmSettingsExactMatxgGoodWords.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsRemoveSpaces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsRemoveSpaces.Click
        bLcmRemoveSpaces = chkLcmSettingsRemoveSpaces.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsRemoveDupeChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsRemoveDupeChar.Click
        bLcmRemoveDupeChar = chkLcmSettingsRemoveDupeChar.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkLcmSettingsCheckConsoleChat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsCheckConsoleChat.Click
        bLcmCheckConsoleChat = chkLcmSettingsCheckConsoleChat.Checked
        LCM_Settings_Save_File()
    End Sub

    ''' <summary>
    ''' Same sequence as the deathmatch button, using the scr_koth_ names.
    ''' </summary>
    Private Sub cmdGameTypeKothGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTypeKothGet.Click
        Dim sTemp As String = ""

        Me.Cursor = Cursors.WaitCursor
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        sslProgress.Maximum = 7

        sTemp = Socket_Send_Message("scr_koth_scorelimit")

        If sTemp <> "OK" Then
        Else
            sslProgress.Value += 1
            Socket_Send_Message("scr_koth_waverespawndelay")
            sslProgress.Value += 1
            Socket_Send_Message("scr_koth_timelimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_koth_numlives")
            sslProgress.Value += 1
            Socket_Send_Message("scr_koth_globalbattlechatterprobability")
            sslProgress.Value += 1
            Socket_Send_Message("scr_koth_roundlimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_koth_playerrespawndelay")
            sslProgress.Value += 1
            DC.ReSet_GameTypes()
        End If

        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lets through digits, minus and backspace, and for those keys marks the field dirty: the
    ''' same-named flag on DC is set to True and the box takes the dirty colours. Any other key is
    ''' swallowed by setting e.Handled. The three handlers below follow this pattern for their own
    ''' fields.
    ''' </summary>
    Private Sub txtGameTypeTdmNumberOfLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTdmNumberOfLives.KeyPress
        Select Case e.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTdmNumberOfLives = True
                txtGameTypeTdmNumberOfLives.BackColor = MyColourDataDirtyBG
                txtGameTypeTdmNumberOfLives.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameTypeTdmGlobalBattleChatterProbability_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTdmGlobalBattleChatterProbability.KeyPress
        Select Case e.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTdmGlobalBattleChatterProbability = True
                txtGameTypeTdmGlobalBattleChatterProbability.BackColor = MyColourDataDirtyBG
                txtGameTypeTdmGlobalBattleChatterProbability.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameTypeTdmPlayerRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTdmPlayerRespawnDelay.KeyPress
        Select Case e.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTdmPlayerRespawnDelay = True
                txtGameTypeTdmPlayerRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeTdmPlayerRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameTypeTdmRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTdmRoundLimit.KeyPress
        Select Case e.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTdmRoundLimit = True
                txtGameTypeTdmRoundLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeTdmRoundLimit.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

End Class
