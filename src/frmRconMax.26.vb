' Handles events for one part of the main form: game-type fields, live chat monitor settings and
' actions, and saving the approved remote admin player list. The edit handlers accept only digits,
' minus and backspace, then mark a field dirty by setting its DC flag and recolouring it. Settings
' handlers copy a control's value into a shared field and then call LCM_Settings_Save_File to
' persist it. Player action buttons read the selected row of dgvLcmPlayers, build a console
' command and send it with Socket_Send_Message. Double-clicking a chat row sets
' sLcmPlayerToHighLight, which both RowPrePaint handlers read, and double-clicking a player row
' adds them to dtRaPlayers and reuses cmdRaSave_Click to write the list.
Imports System.IO
Imports System.Threading
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports System.Management
Imports System.Media
Imports System.Runtime.InteropServices

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Game Type - Domination - Global"
#End Region
#Region "Game Type - Domination Random Spawn"
#End Region
#Region "Game Type - Elimination"
#End Region
#Region "Game Type - Elimination Random Spawn"
#End Region
#Region "Game Type - Free For All"
#End Region
#Region "Game Type - Free For All Wager"
#End Region
#Region "Game Type - Ground War"
#End Region
#Region "Game Type - Kill confirmed"
#End Region
#Region "Game Type - Sabotage"
#End Region
#Region "Game Type - Search And Destroy"
#End Region
#Region "Game Type - Team Deathmatch"
#End Region
#Region "Game Type - Team Elimination"
#End Region
#Region "Game Type - Mode - Global"
    ''' <summary>
    ''' Any key other than a digit, minus or backspace (Chr(8)) sets Handled so the textbox drops
    ''' it. An accepted key, even a backspace on an empty box, sets the DC flag and dirty colours.
    ''' Minus is accepted at any position, not just first.
    ''' </summary>
    Private Sub txtGameTypeTwarMmultiplierBonusLimit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMmultiplierBonusLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8)
                DC.txtGameTypeTwarMmultiplierBonusLimit = True
                With txtGameTypeTwarMmultiplierBonusLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter and dirty marking as the bonus limit box, with its own DC flag.
    ''' </summary>
    Private Sub txtGameTypeTwarMradar_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMradar.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8)
                DC.txtGameTypeTwarMradar = True
                With txtGameTypeTwarMradar
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
#End Region
#Region "Game Type - Mode - Objective"
    ''' <summary>
    ''' SelectedIndexChanged also fires when code changes the selection, so loading a value into
    ''' this combo marks it dirty as well.
    ''' </summary>
    Private Sub cmbGameTypeTwarShowEnemyCount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGameTypeTwarShowEnemyCount.SelectedIndexChanged
        DC.cmbGameTypeTwarShowEnemyCount = True
        With cmbGameTypeTwarShowEnemyCount
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' Same key filter and dirty marking as the other numeric game-type boxes.
    ''' </summary>
    Private Sub txtGameTypeTwarSpawnPointFacingAngle_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarSpawnPointFacingAngle.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", Chr(8)
                DC.txtGameTypeTwarSpawnPointFacingAngle = True
                With txtGameTypeTwarSpawnPointFacingAngle
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
#End Region

#Region "Live Chat Monitor - Setting - Bind Checker"
    ''' <summary>
    ''' The stored mode numbers don't follow the button order: Off 0, Check 1, Warn 2, Kick 3, Ban
    ''' 4. Each button writes its value and saves the settings file at once.
    ''' </summary>
    Private Sub rbLcmBindCheckerOff_Click(sender As Object, e As EventArgs) Handles rbLcmBindCheckerOff.Click
        iLcmBindCheckMode = 0
        Call LCM_Settings_Save_File()
    End Sub
    Private Sub rbLcmBindCheckerWarn_Click(sender As Object, e As EventArgs) Handles rbLcmBindCheckerWarn.Click
        iLcmBindCheckMode = 2
        Call LCM_Settings_Save_File()
    End Sub
    Private Sub rbLcmBindCheckerCheck_Click(sender As Object, e As EventArgs) Handles rbLcmBindCheckerCheck.Click
        iLcmBindCheckMode = 1
        Call LCM_Settings_Save_File()
    End Sub
    Private Sub rbLcmBindCheckerKick_Click(sender As Object, e As EventArgs) Handles rbLcmBindCheckerKick.Click
        iLcmBindCheckMode = 3
        Call LCM_Settings_Save_File()
    End Sub
    Private Sub rbLcmBindCheckerBan_Click(sender As Object, e As EventArgs) Handles rbLcmBindCheckerBan.Click
        iLcmBindCheckMode = 4
        Call LCM_Settings_Save_File()
    End Sub
    ''' <summary>
    ''' Keeps iLcmBindCheckFreq in step with every selection change, including ones made from code,
    ''' without writing the file.
    ''' </summary>
    Private Sub cmbLcmBindCheckFreq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLcmBindCheckFreq.SelectedIndexChanged
        iLcmBindCheckFreq = cmbLcmBindCheckFreq.Text
    End Sub
    Private Sub cmbLcmBindCheckFreq_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbLcmBindCheckFreq.SelectionChangeCommitted
        ' Saved on the user's pick only, not when the settings reader sets the text.
        iLcmBindCheckFreq = cmbLcmBindCheckFreq.SelectedItem
        Call LCM_Settings_Save_File()
    End Sub
#End Region
#Region "Live Chat Monitor - Progress Bar"
    Private Sub lblPbNextRefresh_DoubleClick(sender As Object, e As EventArgs) Handles lblPbNextRefresh.DoubleClick
        ' Could use this to let the user manually initiate the refresh of the player table.
        pbLcmAdditionalPlayersUpdates.Value = pbLcmAdditionalPlayersUpdates.Maximum
    End Sub
#End Region
#Region "Live Chat Monitor - Settings"
    ''' <summary>
    ''' Click, not CheckedChanged, does the save, so setting Checked from code doesn't rewrite the
    ''' file. Checked already holds the new state when Click is raised.
    ''' </summary>
    Private Sub chkLcmSettingsArchiveChat_Click(sender As Object, e As EventArgs) Handles chkLcmSettingsArchiveChat.Click
        bLcmSaveChatToArchive = chkLcmSettingsArchiveChat.Checked
        Call LCM_Settings_Save_File()
    End Sub
    ''' <summary>
    ''' Saves on every focus loss, even if the text is unchanged or empty, and the delimiter is
    ''' stored exactly as typed, spaces included.
    ''' </summary>
    Private Sub txtLcmSettingsArchiveDelim_LostFocus(sender As Object, e As EventArgs) Handles txtLcmSettingsArchiveDelim.LostFocus
        sLcmArchiveDelimiter = txtLcmSettingsArchiveDelim.Text
        Call LCM_Settings_Save_File()
    End Sub
    Private Sub chkLcmSettingsPbScreenshotMessage_CheckedChanged(sender As Object, e As EventArgs) Handles chkLcmSettingsPbScreenshotMessage.CheckedChanged

    End Sub
    ''' <summary>
    ''' Saved from Click for the same reason as the archive box; the empty CheckedChanged handler
    ''' above does nothing.
    ''' </summary>
    Private Sub chkLcmSettingsPbScreenshotMessage_Click(sender As Object, e As EventArgs) Handles chkLcmSettingsPbScreenshotMessage.Click
        bLcmSendPbSsMessage = chkLcmSettingsPbScreenshotMessage.Checked
        Call LCM_Settings_Save_File()
    End Sub
#End Region
#Region "Live Chat Monitor - Players Grid - Actions"
    ''' <summary>
    ''' Kick, temp ban and ban follow the same steps: exit if no row is selected, build the command
    ''' from the Slot cell, ask for confirmation, and send only on Yes.
    ''' </summary>
    Private Sub cmdLcmKick_Click(sender As Object, e As EventArgs) Handles cmdLcmKick.Click
        Dim sPlayer As String = ""
        Dim sSlot As String = "999"
        Dim sCommand As String = "clientkick "
        Dim sMsgBoxAnswer As String = ""

        If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
        sPlayer = dgvLcmPlayers.CurrentRow.Cells("Player").Value
        ' The grid's Slot is one higher than the number sent, so Slot 5 gives "clientkick 4". The
        ' cell's value is converted to a number for the subtraction and back to text.
        sSlot = dgvLcmPlayers.CurrentRow.Cells("Slot").Value - 1
        sCommand = sCommand & sSlot

        sMsgBoxAnswer = MsgBox("Kick player" & vbNewLine & vbNewLine & sPlayer, MsgBoxStyle.YesNo + MsgBoxStyle.Question, sAppName & " - Kick Player")

        ' MsgBox returns a MsgBoxResult held here as text; it still compares equal to vbYes
        ' through conversion. No sends nothing.
        If sMsgBoxAnswer = vbYes Then Call Socket_Send_Message(sCommand)

    End Sub
    ''' <summary>
    ''' Same slot offset as kick: Slot 5 gives "tempbanclient 4".
    ''' </summary>
    Private Sub cmdLcmTempBan_Click(sender As Object, e As EventArgs) Handles cmdLcmTempBan.Click
        Dim sPlayer As String = ""
        Dim sSlot As String = "999"
        Dim sCommand As String = "tempbanclient "
        Dim sMsgBoxAnswer As String = ""

        If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
        sPlayer = dgvLcmPlayers.CurrentRow.Cells("Player").Value
        sSlot = dgvLcmPlayers.CurrentRow.Cells("Slot").Value - 1
        sCommand = sCommand & sSlot

        sMsgBoxAnswer = MsgBox("Temp Ban player" & vbNewLine & vbNewLine & sPlayer, MsgBoxStyle.YesNo + MsgBoxStyle.Question, sAppName & " - Kick Player")

        If sMsgBoxAnswer = vbYes Then Call Socket_Send_Message(sCommand)

    End Sub
    ''' <summary>
    ''' Same slot offset as kick: Slot 5 gives "banclient 4".
    ''' </summary>
    Private Sub cmdLcmBan_Click(sender As Object, e As EventArgs) Handles cmdLcmBan.Click
        Dim sPlayer As String = ""
        Dim sSlot As String = "999"
        Dim sCommand As String = "banclient "
        Dim sMsgBoxAnswer As String = ""

        If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
        sPlayer = dgvLcmPlayers.CurrentRow.Cells("Player").Value
        sSlot = dgvLcmPlayers.CurrentRow.Cells("Slot").Value - 1
        sCommand = sCommand & sSlot

        sMsgBoxAnswer = MsgBox("Ban player" & vbNewLine & vbNewLine & sPlayer, MsgBoxStyle.YesNo + MsgBoxStyle.Question, sAppName & " - Kick Player")

        If sMsgBoxAnswer = vbYes Then Call Socket_Send_Message(sCommand)

    End Sub
    ''' <summary>
    ''' Unlike kick and ban there is no confirmation, and the Slot value is sent unchanged, so Slot
    ''' 5 gives "PB_SV_GetSs 5".
    ''' </summary>
    Private Sub cmdLcmPbScreenShotPlayer_Click(sender As Object, e As EventArgs) Handles cmdLcmPbScreenShotPlayer.Click
        Dim sCommand As String = ""
        Dim sPlayer As String = ""
        Dim sSlot As String = "999"

        sCommand = "PB_SV_GetSs "
        If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
        sPlayer = dgvLcmPlayers.CurrentRow.Cells("Player").Value
        sSlot = dgvLcmPlayers.CurrentRow.Cells("Slot").Value

        sCommand = sCommand & sSlot

        Call Socket_Send_Message(sCommand)

        ' The chat notice goes out only after the screenshot command, and only when the setting is
        ' on.
        If bLcmSendPbSsMessage Then Call Socket_Send_Message("say Screen shot taken of " & sPlayer)
    End Sub
    ''' <summary>
    ''' An empty Player cell, or one holding Nothing (which VB compares equal to ""), keeps the
    ''' dialog from opening.
    ''' </summary>
    Private Sub cmdLcmPbBan_Click(sender As Object, e As EventArgs) Handles cmdLcmPbBan.Click
        If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
        If dgvLcmPlayers.CurrentRow.Cells("Player").Value <> "" Then frmPbBanPlayer.ShowDialog()
    End Sub
    ''' <summary>
    ''' With no slot number the command covers every player, so no row needs to be selected.
    ''' </summary>
    Private Sub cmdLcmPbScreenShotAll_Click(sender As Object, e As EventArgs) Handles cmdLcmPbScreenShotAll.Click
        Dim sCommand As String

        sCommand = "PB_SV_GetSs"
        Call Socket_Send_Message(sCommand)
        If bLcmSendPbSsMessage Then Call Socket_Send_Message("say PB screen shots have just been taken of ALL players.")
    End Sub
    Private Sub txtLcmPbuconRowsProcessed_TextChanged(sender As Object, e As EventArgs) Handles txtLcmPbuconRowsProcessed.TextChanged

    End Sub
    ''' <summary>
    ''' Opens the same frmPbBanPlayer dialog as the PB ban button, under the same empty-player
    ''' check.
    ''' </summary>
    Private Sub cmdLcmPbKick_Click(sender As Object, e As EventArgs) Handles cmdLcmPbKick.Click
        If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
        If dgvLcmPlayers.CurrentRow.Cells("Player").Value <> "" Then frmPbBanPlayer.ShowDialog()
    End Sub
    Private Sub txtGameTypeDmGlobalBattleChatterProbability_TextChanged(sender As Object, e As EventArgs) Handles txtGameTypeDmGlobalBattleChatterProbability.TextChanged

    End Sub
#End Region
#Region "Live Chat Monitor - Settings - Show Left/Join Messages"
    Private Sub chkLcmSettingsShowJoinLeave_CheckedChanged(sender As Object, e As EventArgs) Handles chkLcmSettingsShowJoinLeave.CheckedChanged

    End Sub
    ''' <summary>
    ''' The chat grid is filtered again before the save, so the change shows at once even if the
    ''' save fails.
    ''' </summary>
    Private Sub chkLcmSettingsShowJoinLeave_Click(sender As Object, e As EventArgs) Handles chkLcmSettingsShowJoinLeave.Click
        bLcmShowJoinLeave = chkLcmSettingsShowJoinLeave.Checked
        Call Lcm_Filter_Records()
        Call LCM_Settings_Save_File()
    End Sub
#End Region
#Region "Live Chat Monitor - Settings - Show Quick Chat Messages"
    Private Sub chkLcmSettingsShowQuickChat_CheckedChanged(sender As Object, e As EventArgs) Handles chkLcmSettingsShowQuickChat.CheckedChanged

    End Sub
    ''' <summary>
    ''' Same order as the join/leave box: store the flag, filter again, then save.
    ''' </summary>
    Private Sub chkLcmSettingsShowQuickChat_Click(sender As Object, e As EventArgs) Handles chkLcmSettingsShowQuickChat.Click
        bLcmShowQuickChat = chkLcmSettingsShowQuickChat.Checked
        Call Lcm_Filter_Records()
        Call LCM_Settings_Save_File()
    End Sub
#End Region
#Region "Live Chat Monitor - Database - Clicks"
    Private Sub dgvLcmChatData_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvLcmChatData.CellContentClick

    End Sub
    ''' <summary>
    ''' The row check stops CurrentRow from being used on an empty grid.
    ''' </summary>
    Private Sub dgvLcmChatData_DoubleClick(sender As Object, e As EventArgs) Handles dgvLcmChatData.DoubleClick
        If dgvLcmChatData.RowCount = 0 Then Exit Sub

        ' Only the name is kept, so every row from that player is highlighted in both grids.
        ' Double-clicking another player's row replaces it.
        sLcmPlayerToHighLight = dgvLcmChatData.Item("Player", dgvLcmChatData.CurrentRow.Index).Value

        ' Refresh repaints both grids, which raises RowPrePaint for each visible row and applies
        ' the new highlight.
        dgvLcmChatData.Refresh()
        dgvLcmPlayers.Refresh()
    End Sub
    ''' <summary>
    ''' Colours the Chat cell from the row's Bad code on every paint, so a changed code shows on the
    ''' next repaint.
    ''' </summary>
    Private Sub dgvLcmChatData_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles dgvLcmChatData.RowPrePaint
        Dim sBadColour As String = ""

        sBadColour = dgvLcmChatData.Item("Bad", e.RowIndex).Value

        ' Only the first two characters of Bad, or four for a bracketed marker, decide the
        ' colour. For example, "OW" or "(OW)" gives yellow, "CW" or anything starting with "(X"
        ' gives orange, and "BI" or "KI" gives red.
        If sBadColour.Length > 2 Then
            If sBadColour.StartsWith("(") Then sBadColour = Mid(sBadColour, 1, 4) Else sBadColour = Mid(sBadColour, 1, 2)
        End If

        ' After the cut to 2 or 4 characters, a code with "(X" anywhere becomes "(X" (orange). One
        ' with an X but no "(X" becomes "X", which matches no case below, so "XY" gets the clean
        ' background.
        If sBadColour <> "" Then
            If InStr(sBadColour, "(X") Then
                sBadColour = "(X"
            ElseIf InStr(sBadColour, "X") Then
                sBadColour = "X"
            End If
        End If

        Select Case sBadColour
            Case "(OW)", "OW"
                dgvLcmChatData.Item("Chat", e.RowIndex).Style.BackColor = Color.Yellow
            Case "(X", "CW"
                dgvLcmChatData.Item("Chat", e.RowIndex).Style.BackColor = Color.Orange
            Case "(BI)", "BI", "(KI)", "KI"
                dgvLcmChatData.Item("Chat", e.RowIndex).Style.BackColor = Color.Red
            Case Else
                dgvLcmChatData.Item("Chat", e.RowIndex).Style.BackColor = MyColourDataCleanBG
        End Select

        ' With no player chosen the Player cell's style is left as it was, so an old highlight
        ' stays until the next choice.
        If sLcmPlayerToHighLight <> "" Then
            If dgvLcmChatData.Item("Player", e.RowIndex).Value = sLcmPlayerToHighLight Then
                dgvLcmChatData.Item("Player", e.RowIndex).Style.BackColor = Color.LightGreen
                dgvLcmChatData.Item("Player", e.RowIndex).Style.ForeColor = Color.Black
            Else
                dgvLcmChatData.Item("Player", e.RowIndex).Style.BackColor = MyColourDataCleanBG
                dgvLcmChatData.Item("Player", e.RowIndex).Style.ForeColor = MyColourDataCleanText
            End If

        End If

    End Sub
    ''' <summary>
    ''' Offers to add the selected player to the approved list, but only for a row with a GUID, and
    ''' then always saves the list.
    ''' </summary>
    Private Sub dgvLcmPlayers_DoubleClick(sender As Object, e As EventArgs) Handles dgvLcmPlayers.DoubleClick
        Dim iRow As Integer
        Dim sPlayer As String = ""
        Dim sGuid As String = ""
        Dim sMsgBoxAnswer As String = ""

        If dgvLcmPlayers.CurrentRow Is Nothing Then Exit Sub
        iRow = dgvLcmPlayers.CurrentRow.Index

        If dgvLcmPlayers.Item("GUID", iRow).Value <> "" Then
            sPlayer = dgvLcmPlayers.Item("Player", iRow).Value
            sGuid = dgvLcmPlayers.Item("GUID", iRow).Value

            If sGuid <> "" Then sMsgBoxAnswer = MsgBox("Do you wish to add player" & vbNewLine & sPlayer & vbNewLine & "to the approved user list" & vbNewLine & "for remote admin access?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, sAppName & " - Approve Player")
        End If

        ' "6" is the numeric value of MsgBoxResult.Yes; No, or no question asked, skips the add.
        If sMsgBoxAnswer = "6" Then
            Dim rowToAdd As DataRow

            For Each myRow As DataRow In dtRaPlayers.Rows
                ' A GUID already in the list ends the handler there, so no duplicate row is added
                ' and the save below is skipped.
                If myRow("GUID") = sGuid Then Exit Sub
            Next
            rowToAdd = dtRaPlayers.NewRow
            rowToAdd("Player") = sPlayer
            rowToAdd("GUID") = sGuid
            ' The grid's new-entry row is off while the row is added, as in cmdRaLoad_Click.
            dgvApproverPlayers.AllowUserToAddRows = False
            dtRaPlayers.Rows.Add(rowToAdd)
            dgvApproverPlayers.AllowUserToAddRows = True
            rowToAdd = Nothing
        End If

        ' Runs on No answers and rows without a GUID too, so the list file is rewritten unless the
        ' GUID was already listed.
        Call cmdRaSave_Click(Me, e)
    End Sub
    ''' <summary>
    ''' Same highlight rule as the Player cell in the chat grid, matched on the player name.
    ''' </summary>
    Private Sub dgvLcmPlayers_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles dgvLcmPlayers.RowPrePaint
        If sLcmPlayerToHighLight <> "" Then
            If dgvLcmPlayers.Item("Player", e.RowIndex).Value = sLcmPlayerToHighLight Then
                dgvLcmPlayers.Item("Player", e.RowIndex).Style.BackColor = Color.LightGreen
                dgvLcmPlayers.Item("Player", e.RowIndex).Style.ForeColor = Color.Black
            Else
                dgvLcmPlayers.Item("Player", e.RowIndex).Style.BackColor = MyColourDataCleanBG
                dgvLcmPlayers.Item("Player", e.RowIndex).Style.ForeColor = MyColourDataCleanText
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the field is updated; nothing here writes it to the settings file.
    ''' </summary>
    Private Sub txtLcmMyIP_LostFocus(sender As Object, e As EventArgs) Handles txtLcmMyIP.LostFocus
        sLcmMyIp = txtLcmMyIP.Text
    End Sub
    Private Sub txtLcmMyIP_TextChanged(sender As Object, e As EventArgs) Handles txtLcmMyIP.TextChanged

    End Sub
#End Region
#Region "Remote Admin - Play - Save File"
    ''' <summary>
    ''' Builds the approved players CSV from dgvApproverPlayers: a 13-column header, then one line
    ''' per row of cells 0 to 12, which is why iLastCol is 12. Cells are read by position, so the
    ''' grid's column order must match the header.
    ''' </summary>
    Private Sub cmdRaSave_Click(sender As Object, e As EventArgs) Handles cmdRaSave.Click
        Dim sSaveFile As String = ""
        Dim sServerFile As String = ""
        Dim iColCount As Integer
        Dim iLastCol As Integer = 12
        Dim iCellValue As System.Windows.Forms.DataGridViewCell
        Dim sMsgBoxAnswer As Boolean = True

        ' With no current server folder nothing is validated or saved, and no message is shown.
        If sFolderServerCurrent.Length = 0 Then Exit Sub

        sSaveFile = "Player,GUID,Enabled,Immune,NextMap,Map,FastRestart,KillCam,GameType,Kick,TempBan,Ban,PbKick" & vbNewLine

        For Each iRow As DataGridViewRow In dgvApproverPlayers.Rows
            ' The grid's blank new-entry row is skipped so it doesn't become an empty line.
            If iRow.IsNewRow Then
            Else
                ' Empty cells become Boolean False, whose text is "False", the same text the
                ' DBNull pass below writes.
                For iColCount = 0 To iLastCol
                    If iRow.Cells(iColCount).Value Is Nothing Then
                        iRow.Cells(iColCount).Value = False
                    End If
                Next

                ' After both passes a missing Player or GUID reads "False"; VB's string comparison
                ' also matches the Boolean False. So text that is exactly "False" counts as
                ' missing too.
                For Each iCellValue In iRow.Cells
                    If IsDBNull(iCellValue.Value) Then
                        iCellValue.Value = "False"
                    End If
                Next

                ' Need to validate the Name and GUID fields exist.

                If iRow.Cells("Player").Value = "False" Then
                    iRow.Cells("Player").Value = ""
                    sMsgBoxAnswer = False
                End If

                If iRow.Cells("GUID").Value = "False" Then
                    iRow.Cells("GUID").Value = ""
                    sMsgBoxAnswer = False
                End If

                ' The first incomplete row stops the whole save, so earlier valid rows aren't
                ' written either. The blank name or GUID is left in the grid for the user to fill
                ' in.
                If sMsgBoxAnswer = False Then
                    MsgBox("All players must have a NAME and a GUID.", MsgBoxStyle.Critical, sAppName)
                    Exit Sub
                End If

                ' Each cell is trimmed and followed by a comma, the last one by a line break. A
                ' row for Bob with GUID g1 and every flag False gives
                ' "Bob,g1,False,False,False,False,False,False,False,False,False,False,False".
                sSaveFile &= iRow.Cells(0).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(1).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(2).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(3).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(4).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(5).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(6).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(7).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(8).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(9).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(10).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(11).Value.ToString.Trim & ","
                sSaveFile &= iRow.Cells(12).Value.ToString.Trim & vbNewLine
            End If
        Next

        ' Writing the file is left to Save_Approved_Players_File, which receives the whole text at
        ' once.
        sServerFile = Save_Approved_Players_File(sSaveFile)
    End Sub
#End Region
End Class
