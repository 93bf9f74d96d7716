' Handles part of the remote-console form: edit boxes for the KOTH and SD game-type settings, the
' map picture and its game-type menu, a button that fetches the SD settings from the server, and
' the quick-message colour buttons. Each settings box filters keystrokes and, on an accepted key,
' sets the matching flag in DC and paints itself in the dirty colours. Map actions and the SD
' fetch go through Socket_Send_Message, and map loading reuses the cmdMapsLoadMap_Click handler.
' The colour buttons all funnel into LcmQuickMessageColourCode, which inserts a caret colour code
' at the cursor.
Option Strict Off
Option Explicit On

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Accepts only digits, minus and backspace. Any other key sets Handled, so the TextBox drops
    ''' it, and the method exits before anything is marked dirty. For example, typing "a" changes
    ''' nothing, while typing "7" falls out of the Select and reaches the dirty marking below.
    ''' </summary>
    Private Sub txtGameTypeKothTimeLimit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeKothTimeLimit.KeyPress
        Select Case e.KeyChar.ToString
            ' This Case is left empty on purpose. A matching key leaves the Select and goes on to
            ' flag the value as changed.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeKothTimeLimit = True
        ' The dirty colours show the user that this box now differs from what was last loaded.
        txtGameTypeKothTimeLimit.BackColor = MyColourDataDirtyBG
        txtGameTypeKothTimeLimit.ForeColor = MyColourDataDirtyText
    End Sub
    ''' <summary>
    ''' Uses the same key filter and dirty marking as the time-limit box, but sets its own DC flag,
    ''' so each box is tracked on its own.
    ''' </summary>
    Private Sub txtGameTypeKothWaveRespawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeKothWaveRespawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeKothWaveRespawnDelay = True
        txtGameTypeKothWaveRespawnDelay.BackColor = MyColourDataDirtyBG
        txtGameTypeKothWaveRespawnDelay.ForeColor = MyColourDataDirtyText
    End Sub


    Private Sub pbMapsMap_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbMapsMap.DoubleClick
        ' A double-click loads the map exactly as the load button does, passing the form as
        ' sender.
        cmdMapsLoadMap_Click(Me, e)
    End Sub


    Private Sub menuMapsPicCtf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicCtf.Click
        ' The game type is sent before the load handler runs, so it is already set when the map
        ' load is issued.
        Socket_Send_Message("g_gametype ctf")
        cmdMapsLoadMap_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Same pattern as the CTF menu item: set the game type, then load the selected map.
    ''' </summary>
    Private Sub menuMapsPicDm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicDm.Click
        Socket_Send_Message("g_gametype dm")
        cmdMapsLoadMap_Click(Me, e)
    End Sub

    Private Sub menuMapsPicDom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicDom.Click
        Socket_Send_Message("g_gametype dom")
        cmdMapsLoadMap_Click(Me, e)
    End Sub

    Private Sub menuMapsPicKoth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicKoth.Click
        Socket_Send_Message("g_gametype koth")
        cmdMapsLoadMap_Click(Me, e)
    End Sub

    Private Sub menuMapsPicSab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicSab.Click
        Socket_Send_Message("g_gametype sab")
        cmdMapsLoadMap_Click(Me, e)
    End Sub

    Private Sub menuMapsPicSd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicSd.Click
        Socket_Send_Message("g_gametype sd")
        cmdMapsLoadMap_Click(Me, e)
    End Sub

    Private Sub menuMapsPicTdm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicTdm.Click
        Socket_Send_Message("g_gametype tdm")
        cmdMapsLoadMap_Click(Me, e)
    End Sub

    Private Sub menuMapsPicTwar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMapsPicTwar.Click
        Socket_Send_Message("g_gametype twar")
        cmdMapsLoadMap_Click(Me, e)
    End Sub


    ''' <summary>
    ''' The SD boxes below repeat the filter-then-flag pattern. Each one sets the DC member that
    ''' carries its own name.
    ''' </summary>
    Private Sub txtGameTypeSdNumberOfLives_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdNumberOfLives.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeSdNumberOfLives = True
        txtGameTypeSdNumberOfLives.BackColor = MyColourDataDirtyBG
        txtGameTypeSdNumberOfLives.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtGameTypeSdGlobalBattleChatterProbability_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdGlobalBattleChatterProbability.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeSdGlobalBattleChatterProbability = True
        txtGameTypeSdGlobalBattleChatterProbability.BackColor = MyColourDataDirtyBG
        txtGameTypeSdGlobalBattleChatterProbability.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtGameTypeSdPlayerRespawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdPlayerRespawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeSdPlayerRespawnDelay = True
        txtGameTypeSdPlayerRespawnDelay.BackColor = MyColourDataDirtyBG
        txtGameTypeSdPlayerRespawnDelay.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtGameTypeSdRoundLimit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdRoundLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeSdRoundLimit = True
        txtGameTypeSdRoundLimit.BackColor = MyColourDataDirtyBG
        txtGameTypeSdRoundLimit.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtGameTypeSdScoreLimit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdScoreLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeSdScoreLimit = True
        txtGameTypeSdScoreLimit.BackColor = MyColourDataDirtyBG
        txtGameTypeSdScoreLimit.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtGameTypeSdTimeLimit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdTimeLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeSdTimeLimit = True
        txtGameTypeSdTimeLimit.BackColor = MyColourDataDirtyBG
        txtGameTypeSdTimeLimit.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtGameTypeSdWaveRespawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSdWaveRespawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        'Value Has Been Changed
        DC.txtGameTypeSdWaveRespawnDelay = True
        txtGameTypeSdWaveRespawnDelay.BackColor = MyColourDataDirtyBG
        txtGameTypeSdWaveRespawnDelay.ForeColor = MyColourDataDirtyText
    End Sub

    ''' <summary>
    ''' Fetches the SD settings by querying twelve server variables in a fixed order and advancing
    ''' the status-bar progress by one step per query.
    ''' </summary>
    Private Sub cmdGameTpyeGetSd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameTpyeGetSd.Click
        Dim ReturnedData As String = ""
        Me.Cursor = Cursors.WaitCursor
        sslProgress.ForeColor = Color.Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        ' Twelve steps match the twelve increments on the success path, so Value ends at exactly
        ' Maximum with no overflow.
        sslProgress.Maximum = 12

        ' Only this first reply is checked. If it is anything but exactly "OK", the other eleven
        ' queries and the reset are skipped.
        ReturnedData = Socket_Send_Message("scr_sd_scorelimit")
        'Do we have a response that we can use?
        If ReturnedData <> "OK" Then
        Else
            sslProgress.Value += 1
            ' The replies to these queries are not read here; only the calls and their order
            ' matter to this method.
            Socket_Send_Message("scr_sd_waverespawndelay")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_timelimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_numlives")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_globalbattlechatterprobability")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_roundlimit")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_playerrespawndelay")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_roundswitch")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_multibomb")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_planttime")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_bombtimer")
            sslProgress.Value += 1
            Socket_Send_Message("scr_sd_defusetime")
            sslProgress.Value += 1
            ' Runs only after all twelve queries have been sent, never on the failure path.
            DC.ReSet_GameTypes()
        End If

        ' This runs on both paths, so the bar always ends full and green and the wait cursor is
        ' cleared even when the first reply was not "OK".
        sslProgress.Value = 0
        sslProgress.ForeColor = Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub chkLcmSettingsRemoveClanTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLcmSettingsRemoveClanTag.Click
        ' Copies the checkbox state into the shared flag, then writes the settings file, so every
        ' click is saved at once.
        bLcmRemoveTagsFromChat = chkLcmSettingsRemoveClanTag.Checked
        LCM_Settings_Save_File()

    End Sub


    Private Sub cmdMessagesQuickMessageBlack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlack.Click
        ' The buttons differ only in the digit passed, from black "0" through blue "4".
        LcmQuickMessageColourCode("0")
    End Sub

    Private Sub cmdMessagesQuickMessageRed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageRed.Click
        LcmQuickMessageColourCode("1")
    End Sub
    ''' <summary>
    ''' Inserts "^" plus the code at the caret, keeping the text on both sides. Any selected text is
    ''' not replaced; it simply ends up after the code. Example: text "hello" with the caret at 2
    ''' and code "1" gives "he" &amp; "^1" &amp; "llo" = "he^1llo", with the caret moved to 4.
    ''' </summary>
    Private Sub LcmQuickMessageColourCode(ByVal sColourCode As String)
        Dim iPos As Int32 = 0
        Dim sStart As String
        Dim sTxt As String = ""
        sStart = "^" & sColourCode

        iPos = txtLcmMessagesQuickMessage.SelectionStart

        ' Strings.Left takes the first iPos characters, which is everything before the caret.
        sTxt = Strings.Left(txtLcmMessagesQuickMessage.Text, iPos)

        sTxt = sTxt & sStart

        ' If the caret is at the end, there is no tail to append. Mid is 1-based, so iPos + 1
        ' starts at the first character after the caret.
        If iPos < txtLcmMessagesQuickMessage.Text.Length Then
            sTxt = sTxt & Mid(txtLcmMessagesQuickMessage.Text, iPos + 1)
        End If
        txtLcmMessagesQuickMessage.Text = sTxt
        ' Focus is returned before the caret is placed, so the user can keep typing straight after
        ' the inserted code.
        txtLcmMessagesQuickMessage.Focus()
        ' Adding 2 steps over "^" and one code character. This holds because every caller passes a
        ' single digit.
        txtLcmMessagesQuickMessage.SelectionStart = iPos + 2
        txtLcmMessagesQuickMessage.SelectionLength = 0

    End Sub

    Private Sub cmdMessagesQuickMessageGreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageGreen.Click
        LcmQuickMessageColourCode("2")
    End Sub

    Private Sub cmdMessagesQuickMessageYellow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageYellow.Click
        LcmQuickMessageColourCode("3")
    End Sub

    Private Sub cmdMessagesQuickMessageBlue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlue.Click
        LcmQuickMessageColourCode("4")
    End Sub

End Class
