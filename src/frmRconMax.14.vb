Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text
Imports System.Threading


Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Form Events"


    ''' <summary>
    ''' Runs on each tick of tmrLCM and turns new rows of the PBucon log file into chat and player
    ''' records. It reads the whole file and skips rows handled on earlier ticks. Each remaining row
    ''' is classed by text markers into a record type, and it may run an in-chat admin command or
    ''' get a banned-word check. Each record can be appended to the daily archive, added to
    ''' dtLcmChat and applied to the per-slot dgvLcmPlayers grid. Within a row, control moves by
    ''' GoTo: WriteToLcmLog for typed records, ClearAndSkip for chat, BindCheck for bind rows, and
    ''' ClearLoop to reset per-row fields.
    ''' </summary>
    Private Sub tmrLCM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLCM.Tick
        ' Any runtime error anywhere in the method jumps to Err_Handler. Every path there leaves
        ' tmrLCM disabled, so after an error no further log rows are processed until the timer is
        ' enabled again.
        On Error GoTo Err_Handler
        '--------------------------------------
        Dim frChat As FileStream
        Dim srReadChat As StreamReader
        ' Holds the file text split on line feeds only. In a file with CRLF line ends, each
        ' element keeps its trailing carriage return, and the element after a final line feed is
        ' empty.
        Dim Rows() As Object
        Dim sRow As String
        Dim sMsg As String = ""
        ' sFunctName is reassigned to a numbered stage label as the method goes, so the error log
        ' records the last stage reached. sErrDesc carries the text of the row being handled.
        Dim sFunctName As String = "LCM Timer"
        Dim sErrDesc As String = ""
        ' One-based count of the rows visited in this tick. It is compared with iPbuconLogLastRow
        ' to skip rows done on earlier ticks, and it is saved back into iPbuconLogLastRow at the
        ' end.
        Dim iPBuconLogCurrentRow As Integer = 0
        ' Set whenever a row is added to dtLcmChat. It decides whether the chat grid is scrolled
        ' to the bottom after the loop.
        Dim bNewChat As Boolean = False
        ' Zero-based dgvLcmPlayers row index, always derived as the one-based slot minus 1.
        Dim iLcmPlayerSlot As Integer = 0
        Dim sChatDateData As String = ""
        Dim sLcmArchiveText As String = ""
        Dim sLcmServerMessage As String = ""
        ' Record type for the current row, per the code's own comments. L means leave, Q quick
        ' chat, J join, G GUID computed, P GUID from an authentication row, C player chat, CC
        ' console chat and BC bind check. An empty type writes no table row.
        Dim sRecType As String = ""
        Dim sPlayerName As String = ""
        Dim sPlayerSlot As String = ""
        Dim sPlayerSeqNo As String = ""
        Dim sGuid As String = ""
        ' Result of Lcm_Is_Word_Baned. It is either "no" or a banned-message part and a warning
        ' part joined by a tilde.
        Dim sBanWordResult As String = ""
        Dim sBanBadWord As String = ""
        Dim sChatMessage As String = ""
        Dim sChatColourString As String = ""
        Dim sLcmPlayerBanedMessage As String = ""
        Dim sLcmPlayerBanChatWarningMessage As String = ""
        Dim bBadWordImmune As Boolean = False
        ' Set by each command branch that matches. It is reset at the top of every row.
        Dim bChatSaid As Boolean = False
        Dim iColourStringPosition As Integer = 0
        Dim sChatMapName As String = ""
        Dim sRconCmd As String = ""
        Dim sCmdPlayerName As String
        Dim sCmdPlayerSlot As String

        sFunctName = "LCM Timer 1"
        '-----------------------------------------------------
        'If I'm not connected then exit
        If iAmIConnected <> 3 Or iPBuconProcessID = 0 Then Exit Sub
        '-----------------------------------------------------
        'Find the log file and read the rows
        sFileLcmArchive = sFolderServerCurrent & "Lcm_Log_" & Now.Year & Now.Month & Now.Day & ".txt"
        sFunctName = "LCM Timer 2"
        ' The method returns here before the timer is disabled. So when the log file does not
        ' exist yet, the timer keeps running and checks again next tick.
        If File.Exists(sFolderServerCurrent & sFilePbuconLOG) = False Then Exit Sub
        ' The timer stays off for the whole pass so no second tick can start, even while
        ' Application.DoEvents runs inside the loop. Each normal exit re-enables it, and the error
        ' exits do not.
        tmrLCM.Enabled = False
        '-----------------------------------------------------
        'Modify the text file Fix up - In PBucon the file is not removed 
        'in the shutdown process and so remains locked until
        'Windblows decides to release the lock some hours later
        'This deletes the file - rebuilds it but gives those records
        'with BC (bind check) the last minute of life before I fix the
        'file to allow their re-write again

        sFunctName = "LCM Timer 3"
        ' Only the "RENAMEOK" result is acted on. The log file has then been rebuilt, so the row
        ' count restarts at 0 and every row of the new file is read as new.
        Select Case Delete_PBucon_Log_File(False)
            Case "RENAMEOK"
                iPbuconLogLastRow = 0
        End Select
        '-----------------------------------------------------
        'This checks that the file fix had worked. Stage 2
        sFunctName = "LCM Timer 4"
        ' Checks whether the log still exists after the rebuild step. If it is gone, the row count
        ' is reset, the timer is turned back on and the next tick tries again.
        If File.Exists(sFolderServerCurrent & sFilePbuconLOG) = False Then
            iPbuconLogLastRow = 0
            tmrLCM.Enabled = True
            Exit Sub
        End If
        '-----------------------------------------------------

        sFunctName = "LCM Timer 5"
        ' Opened read-only with FileShare.ReadWrite. This lets the file be read while another
        ' process still has it open for writing.
        frChat = New FileStream(sFolderServerCurrent & sFilePbuconLOG, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        srReadChat = New StreamReader(frChat, System.Text.Encoding.Default)
        ' The entire file is read on every tick. Which rows are new is decided by the row counter
        ' in the loop, not by a stored file position.
        Rows = srReadChat.ReadToEnd.Split(vbLf)
        ' The reader and stream are closed before the loop, so the file is not held open during
        ' the long row processing.
        srReadChat.Close()
        srReadChat.Dispose()
        srReadChat = Nothing
        frChat.Close()
        frChat.Dispose()
        frChat = Nothing
        bNewChat = False

        '-----------------------------------------------------
        'If Lcm bind checking is on decide if we should recheck
        'player binds.

        sFunctName = "LCM Timer 6"
        ' Bind searching runs only when bRegistered is set and iLcmBindCheckMode is above 0. The
        ' next check time is moved forward by iLcmBindCheckFreq minutes before the request is
        ' sent, so at most one PB_SV_BindSrch goes out per interval. Its reply rows are handled
        ' later at BindCheck.
        If bRegistered = True Then
            If iLcmBindCheckMode > 0 And dLcmBindCheckNextCheck < Now Then
                dLcmBindCheckNextCheck = Now.AddMinutes(iLcmBindCheckFreq)
                Socket_Send_Message("PB_SV_BindSrch +attack")
            End If
        End If
        '-----------------------------------------------------
        'Reset the LcmList if required
        sFunctName = "LCM Timer 7"
        ' The progress bar doubles as a tick counter that is raised by one each tick. When it
        ' reaches Maximum it wraps to Minimum and one aging cycle runs. For example, with Minimum
        ' 0 and Maximum 10, a cycle runs every 11 ticks.
        If bLcmAddUpdates Then
            If pbLcmAdditionalPlayersUpdates.Value < pbLcmAdditionalPlayersUpdates.Maximum Then
                pbLcmAdditionalPlayersUpdates.Value += 1
            Else
                pbLcmAdditionalPlayersUpdates.Value = pbLcmAdditionalPlayersUpdates.Minimum
                ' The label is reset to 0 here. The real count is shown again the next time a J,
                ' L, P or G record recounts the grid.
                lblLcmPlayersInList.Text = "Players" & vbCrLf & "In List" & vbCrLf & 0
                If bLcmAddUpdates Then
                    ' Each cycle adds 1 to every row's AddUpDate, and J, P and G records set it
                    ' back to 0 when the player is seen. A row reaching 4 is blanked, so a player
                    ' not refreshed across four cycles drops out. With the 11-tick example, that
                    ' is about 44 ticks.
                    For Each row As DataGridViewRow In dgvLcmPlayers.Rows
                        With dgvLcmPlayers.Rows(row.Index).Cells("AddUpDate")
                            .Value += 1
                        End With
                        If dgvLcmPlayers.Rows(row.Index).Cells("AddUpDate").Value = 4 Then
                            dgvLcmPlayers.Rows(row.Index).Cells("Player").Value = ""
                            dgvLcmPlayers.Rows(row.Index).Cells("GUID").Value = ""
                            dgvLcmPlayers.Rows(row.Index).Cells("Strikes").Value = 0
                            dgvLcmPlayers.Rows(row.Index).Cells("Greeting").Value = 0
                            dgvLcmPlayers.Rows(row.Index).Cells("PlayerColour").Value = ""
                            dgvLcmPlayers.Rows(row.Index).Cells("AddUpDate").Value = 0
                            dgvLcmPlayers("IsAdmin", row.Index).Value = 1
                        End If
                    Next
                End If
                ' Asks the server for its player list right after aging. Players still connected
                ' can then be refreshed from the reply before their next aging step.
                Socket_Send_Message("pb_sv_plist")
            End If
        End If
        '-----------------------------------------------------
        'Now loop through the pbuconlog.txt file and process the rows

        sFunctName = "LCM Timer 8"
        For Each sRow In Rows
            bChatSaid = False
            bBadWordImmune = False
            ' Keeps the form responsive while a large log is worked through. tmrLCM is already
            ' disabled, so the tick cannot start again from here.
            Application.DoEvents()
            sErrDesc = "PBUCON Log Row: " & sRow
            iPBuconLogCurrentRow += 1
            ' Rows already counted on an earlier pass are skipped. The test uses less-than, so the
            ' last element of the previous pass is read again. After a trailing line feed, that
            ' element is the empty or partly written tail of the file.
            If iPBuconLogCurrentRow < iPbuconLogLastRow Then GoTo ClearLoop 'This row was read earlier in a previous pass
            ' VB evaluates And before Or. A row containing "key binding matches found]" therefore
            ' jumps straight to BindCheck whether or not it has "->PBSV:". A row with "key binding
            ' match found" jumps only when "->PBSV:" is absent. Rows that jump bypass the read and
            ' used counters and the PbuconDataRequired filter.
            If InStr(sRow, "->PBSV:") = 0 And InStr(sRow, "key binding match found") > 0 Or InStr(sRow, "key binding matches found]") > 0 Then GoTo BindCheck 'To big and no help so skip it
            sFunctName = "LCM Timer 9"
            iLcmPbuconRowsRead += 1

            ' PbuconDataRequired decides whether the row is processed at all. Rejected rows are
            ' appended to Pbucon_Data_Being_Rejected.txt and go straight to ClearLoop. Accepted
            ' rows are counted and appended to Pbucon_Data_Being_Processed.txt, so both files grow
            ' on every pass.
            If PbuconDataRequired(sRow) = False Then 'Check that we process this row - Function returns True or False
                Append_To_Text_File(sRow, sFolderServerCurrent & "Pbucon_Data_Being_Rejected.txt")
                GoTo ClearLoop
            End If
            iLcmPbuconRowsUsed += 1
            Append_To_Text_File(sRow, sFolderServerCurrent & "Pbucon_Data_Being_Processed.txt")

            '-----------------------------------------------------
            'Chat Data
            sFunctName = "LCM Timer 10"
            ' Kick and disconnect rows carry no slot number, so the slot is looked up from the
            ' player list by name. A result of "999" means the name is not listed, and the row is
            ' dropped because no grid row can be updated. Otherwise the record goes straight to
            ' WriteToLcmLog, skipping the banned-word check.
            If InStr(sRow, "EXE_PLAYERKICKED") > 0 Then
                sRecType = "L"
                sChatDateData = PBuconDate(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                sChatMessage = "EXE_PLAYERKICKED"
                sBanBadWord = "EXE_PLAYERKICKED"
                sPlayerSlot = LcmSlotFromPlayerlist(sPlayerName)
                If sPlayerSlot = "999" Then GoTo ClearLoop
                GoTo WriteToLcmLog
            End If


            '-----------------------------------------------------
            'Chat Data
            sFunctName = "LCM Timer 11"
            ' The quick-chat text comes from Pbucon_Quick_Chat, and its colour-free form is stored
            ' as the record text. The looked-up slot is only written into the record and never
            ' indexes the grid, so a not-found slot does no harm here.
            If InStr(sRow, "QUICKMESSAGE_") > 0 Then
                sRecType = "Q"
                sChatDateData = PBuconDate(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                sChatMessage = Pbucon_Quick_Chat(sRow)
                sBanBadWord = NoColour(sChatMessage)
                sPlayerSlot = LcmSlotFromPlayerlist(sPlayerName)

                GoTo WriteToLcmLog
            End If

            sFunctName = "LCM Timer 12"
            ' Join rows carry their own slot number. The J case later uses it to fill that slot's
            ' grid row.
            If InStr(sRow, "New Connection") > 0 Then
                sRecType = "J"
                sChatDateData = PBuconDate(sRow)
                sPlayerSlot = PbuconSlot(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                sPlayerSeqNo = PbuconSeqNo(sRow)
                'This is the sequence number PB gives to a player when our rcon module asks for a list.
                'We can compare this to the player list sequence number when the pb_sv_plist is returned
                GoTo WriteToLcmLog
            End If

            sFunctName = "LCM Timer 13"
            ' Lost-connection rows also carry their own slot. The L case later blanks that slot's
            ' grid row.
            If InStr(sRow, "Lost Connection") > 0 Then
                sRecType = "L"
                sChatDateData = PBuconDate(sRow)
                sPlayerSlot = PbuconSlot(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                GoTo WriteToLcmLog
            End If

            sFunctName = "LCM Timer 14"
            ' Handled like a kick. The slot is found by name, and an unlisted name drops the row.
            If InStr(sRow, "EXE_DISCONNECTED") > 0 Then
                sRecType = "L"
                sChatDateData = PBuconDate(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                sBanBadWord = "EXE_DISCONNECTED"
                sPlayerSlot = LcmSlotFromPlayerlist(sPlayerName)
                If sPlayerSlot = "999" Then GoTo ClearLoop
                GoTo WriteToLcmLog
            End If

            sFunctName = "LCM Timer 15"
            If InStr(sRow, "EXE_PLAYERKICKED") > 0 Then
                sRecType = "L"
                sChatDateData = PBuconDate(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                sBanBadWord = "EXE_PLAYERKICKED"
                sPlayerSlot = LcmSlotFromPlayerlist(sPlayerName)
                If sPlayerSlot = "999" Then GoTo ClearLoop
                GoTo WriteToLcmLog
            End If

            sFunctName = "LCM Timer 16"
            ' GUID-computed rows carry the slot and GUID directly. The G case uses them to fill or
            ' refresh the slot's grid row.
            If InStr(sRow, "Player GUID Computed") > 0 Then
                sRecType = "G"
                sChatDateData = PBuconDate(sRow)
                sPlayerSlot = PbuconSlot(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                sGuid = Pbucon_Guid(sRow)
                GoTo WriteToLcmLog
            Else
                '-----------------------------------------------------
                'GUID from EXE_AUTHENTIFIED
                'If sRow has " -> Server: " And "(-)" Then
                'PunkBuster Server: Slot#) Raddress:Rport RGuid(-) SeqNo Cr
                sFunctName = "LCM Timer 17"
                ' Authentication rows need both " -> Server: " and "(-)". The trimmed GUID must be
                ' at least 32 characters long. A shorter one sends the row to ClearLoop, so it is
                ' neither recorded nor treated as chat.
                If InStr(sRow, " -> Server: ") > 0 And InStr(sRow, "(-)") > 0 Then
                    sRecType = "P"
                    sChatDateData = PBuconDate(sRow)
                    sPlayerSlot = PbuconSlot(sRow)
                    sPlayerName = PbuconName(sRow)
                    sChatColourString = NoColour(sPlayerName)
                    sGuid = Pbucon_Guid(sRow).ToString.Trim
                    If sGuid.Length >= 32 Then GoTo WriteToLcmLog
                    GoTo ClearLoop
                End If

                '-----------------------------------------------------
                'Handle Public & Admin commands
                '-----------------------------------------------------
                'Advertise this program 
                sFunctName = "LCM Timer 18"
                ' The ú character marks a row as player chat, the same test ClearAndSkip uses.
                ' "max.max" in any letter case makes the server announce sAppName and sAppVer.
                ' This needs no permission check and is not gated by bRaEnabled, and the row is
                ' still logged as chat afterwards.
                If InStr(UCase(sRow), "MAX.MAX") > 0 And InStr(sRow, "ú") > 0 Then
                    bChatSaid = True
                    sRconCmd = "say An admin  is running " & sAppName & " " & sAppVer
                    Socket_Send_Message(sRconCmd)
                End If

                ' The remaining commands run only when bRaEnabled is set. Each is a separate If,
                ' not ElseIf, and tests the upper-cased row plus the ú chat marker. Each then asks
                ' Is_Admin_Command_Allowed with the speaker's colour-free name and a command key.
                ' When this block ends, control falls to ClearAndSkip, so the command line is also
                ' recorded as chat.
                If bRaEnabled = True Then
                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 19"
                    ' "max.nextmap" sends map_rotate once the speaker is allowed the "nextmap"
                    ' command.
                    If InStr(UCase(sRow), "MAX.NEXTMAP") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "nextmap") = True Then
                            Socket_Send_Message("map_rotate")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 20"
                    If InStr(UCase(sRow), "MAX.MAP.") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "map") = True Then
                            ' Takes the text after the last "map.". InStrRev returns the one-based
                            ' position p of its "m", so zero-based index p+3 is the first
                            ' character after the dot. For example, "max.map.mp_crash" yields
                            ' "mp_crash". A name under 4 characters is not sent, and the row is
                            ' still logged as chat.
                            sChatMapName = sRow.Substring(InStrRev(sRow, "map.") + 3)
                            If sChatMapName.Length < 4 Then GoTo ClearAndSkip
                            Socket_Send_Message("map " & sChatMapName)
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 21"
                    ' "max.fastrestart" sends fast_restart when the "fastrestart" permission is
                    ' held.
                    If InStr(UCase(sRow), "MAX.FASTRESTART") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "fastrestart") = True Then
                            Socket_Send_Message("fast_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 22"
                    ' The killcam on and off commands share the "killcam" permission. They set
                    ' scr_game_allowkillcam to 1 or 0.
                    If InStr(UCase(sRow), "MAX.KILLCAM.ON") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "killcam") = True Then
                            Socket_Send_Message("scr_game_allowkillcam 1")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 23"
                    If InStr(UCase(sRow), "MAX.KILLCAM.OFF") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "killcam") = True Then
                            Socket_Send_Message("scr_game_allowkillcam 0")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 24"
                    ' Each game-type command is checked against the "gametype" permission. It
                    ' sends g_gametype with its type and then map_restart, in that order.
                    If InStr(UCase(sRow), "MAX.GAMETYPE.CTF") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "gametype") = True Then
                            Socket_Send_Message("g_gametype ctf")
                            Socket_Send_Message("map_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 25"
                    If InStr(UCase(sRow), "MAX.GAMETYPE.DOM") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "gametype") = True Then
                            Socket_Send_Message("g_gametype dom")
                            Socket_Send_Message("map_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 26"
                    If InStr(UCase(sRow), "MAX.GAMETYPE.KOTH") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "gametype") = True Then
                            Socket_Send_Message("g_gametype koth")
                            Socket_Send_Message("map_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 27"
                    If InStr(UCase(sRow), "MAX.GAMETYPE.SAB") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "gametype") = True Then
                            Socket_Send_Message("g_gametype sab")
                            Socket_Send_Message("map_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 28"
                    If InStr(UCase(sRow), "MAX.GAMETYPE.SD") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "gametype") = True Then
                            Socket_Send_Message("g_gametype sd")
                            Socket_Send_Message("map_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 29"
                    If InStr(UCase(sRow), "MAX.GAMETYPE.TDM") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "gametype") = True Then
                            Socket_Send_Message("g_gametype tdm")
                            Socket_Send_Message("map_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 30"
                    If InStr(UCase(sRow), "MAX.GAMETYPE.TWAR") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "gametype") = True Then
                            Socket_Send_Message("g_gametype twar")
                            Socket_Send_Message("map_restart")
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 31"
                    If InStr(UCase(sRow), "MAX.KICKX.") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "kick") = True Then
                            ' Takes the text after the last "kickx.", which is 6 characters, hence
                            ' +5 from the one-based InStrRev result. For example, "max.kickx.bob"
                            ' gives "bob". An empty name still reaches ClearAndSkip, so the line
                            ' is logged as chat.
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, "kickx.") + 5)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip
                            ' The one-based slot from Lcm_Get_Slot_Number minus 1 gives the
                            ' zero-based number clientkick takes. Any value above 900 after the
                            ' subtraction is treated as player not found.
                            sCmdPlayerSlot = Lcm_Get_Slot_Number(sCmdPlayerName) - 1
                            If CInt(sCmdPlayerSlot) > 900 Then
                                ' The reply is wrapped in double quotes so the server's say
                                ' command receives it as one message.
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                sCmdPlayerName = sCmdPlayerName & " is being kicked for violation of server rules." & Chr(34)
                                sCmdPlayerName = Chr(34) & sCmdPlayerName
                                Socket_Send_Message("say " & sCmdPlayerName)
                                Socket_Send_Message("clientkick " & sCmdPlayerSlot)
                            End If
                        End If
                    End If


                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 32"
                    If InStr(UCase(sRow), "MAX.TEMPBANX.") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "tempban") = True Then
                            ' Same as kickx, but "tempbanx." is 9 characters, hence +8. The found
                            ' slot is sent with tempbanclient.
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, "tempbanx.") + 8)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip
                            sCmdPlayerSlot = Lcm_Get_Slot_Number(sCmdPlayerName) - 1
                            If CInt(sCmdPlayerSlot) > 900 Then
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                sCmdPlayerName = sCmdPlayerName & Chr(34) & " is being temp banned for violation of server rules." & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                                Socket_Send_Message("tempbanclient " & sCmdPlayerSlot)
                            End If
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 33"
                    If InStr(UCase(sRow), "MAX.BANX.") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "ban") = True Then
                            ' Same as kickx, but "banx." is 5 characters, hence +4. The found slot
                            ' is sent with banclient.
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, "banx.") + 4)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip
                            sCmdPlayerSlot = Lcm_Get_Slot_Number(sCmdPlayerName) - 1
                            If CInt(sCmdPlayerSlot) > 900 Then
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                sCmdPlayerName = sCmdPlayerName & Chr(34) & " is being banned for violation of server rules." & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                                Socket_Send_Message("banclient " & sCmdPlayerSlot)
                            End If
                        End If
                    End If

                    ' These are declared with initial values inside the loop. Each row that
                    ' reaches them starts again from 0 or empty, so a non-numeric time leaves
                    ' iTempBanMinutes at 0.
                    Dim iSecondCharsPosition As Integer = 0
                    Dim sSecondChar As String = ""
                    Dim iTempBanMinutes As Integer = 0
                    Dim sBanReason As String = ""

                    '-----------------------------------------------------
                    'Else-if reg command
                    'PbKick and send a reason to the players screen
                    '"max.pbkickx.<time in minutes>.<text which will show on the players screen>.<partial player name>"
                    If InStr(UCase(sRow), "MAX.PBKICKX.<") > 0 And InStr(sRow, "ú") > 0 Then
                        ' Parses a row like "max.pbkickx.<30>.<camping>.bob" into minutes 30,
                        ' reason "camping" and player "bob". Any missing separator sends the row
                        ' to ClearAndSkip unsent, and the row is still logged as chat.
                        bChatSaid = True
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        If Is_Admin_Command_Allowed(sChatColourString, "pbkick") = True Then
                            ' Rows under 49 characters, counting everything before the command
                            ' text, are skipped before any parsing.
                            If sRow.Length < 49 Then GoTo ClearAndSkip 'The command is too short

                            ' InStrRev gives the one-based position of "P" in "PBKICKX.<", which
                            ' is 9 characters long. Adding 8 gives the zero-based index just after
                            ' "<", where the minutes start.
                            iSecondCharsPosition = InStrRev(UCase(sRow), "PBKICKX.<") + 8
                            sSecondChar = sRow.Substring(iSecondCharsPosition)
                            If InStr(sSecondChar, ">.") = 0 Then GoTo ClearAndSkip 'Does not have a time and reason message
                            sSecondChar = sSecondChar.Substring(0, InStr(sSecondChar, ">.") - 1)
                            ' A numeric time is clamped. A negative value becomes 60 and anything
                            ' over 10080 becomes 10080, so 20000 gives 10080 and -5 gives 60.
                            If IsNumeric(sSecondChar) = True Then
                                iTempBanMinutes = CInt(sSecondChar)
                                If iTempBanMinutes < 0 Then
                                    iTempBanMinutes = 60
                                ElseIf iTempBanMinutes > 10080 Then
                                    iTempBanMinutes = 10080
                                End If
                            End If

                            ' The search starts at the minutes, read as a one-based start, so it
                            ' finds the ".<" before the reason. InStr's one-based result plus 1 is
                            ' the zero-based index just after that "<". The reason then runs up to
                            ' the next ">.".
                            If InStr(iSecondCharsPosition, UCase(sRow), ".<") = 0 Then GoTo ClearAndSkip
                            iSecondCharsPosition = InStr(iSecondCharsPosition, UCase(sRow), ".<") + 1
                            sBanReason = sRow.Substring(iSecondCharsPosition)
                            If InStr(sBanReason, ">.") = 0 Then GoTo ClearAndSkip 'Does not have a time and reason message
                            sBanReason = sBanReason.Substring(0, InStr(sBanReason, ">.") - 1)
                            'must have a reason

                            If InStr(iSecondCharsPosition, UCase(sRow), ">.") = 0 Then GoTo ClearAndSkip 'There is no second char
                            iSecondCharsPosition = InStr(iSecondCharsPosition, UCase(sRow), ">.") + 1
                            sCmdPlayerName = sRow.Substring(iSecondCharsPosition)
                            If InStrRev(sRow, ">.") = 0 Then GoTo ClearAndSkip
                            ' The player name is whatever follows the last ">." in the row, one
                            ' past the one-based position of ">". A trailing ">." leaves it empty
                            ' and stops the command.
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, ">.") + 1)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip

                            'We have a reason and a temp ban time
                            sCmdPlayerSlot = Lcm_Get_Slot_Number(sCmdPlayerName)
                            If CInt(sCmdPlayerSlot) > 900 Then
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                'send pb server kick X </minutes> <reason>
                                sRconCmd = "pb_sv_kick " & sCmdPlayerSlot & " " & iTempBanMinutes & " " & Chr(34) & sBanReason & Chr(34)
                                ' Sends pb_sv_kick with the slot, the clamped minutes and the
                                ' quoted reason.
                                Socket_Send_Message(sRconCmd)
                            End If
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 34"
                    If InStr(UCase(sRow), "MAX.KICKP.") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "kick") = True Then
                            ' Lcm_Get_Slot_Number_Match_Name matches by partial name. Above 900
                            ' means no match, 801 to 900 means more than one match, and anything
                            ' else is a one-based slot.
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, "kickp.") + 5)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip
                            sCmdPlayerSlot = Lcm_Get_Slot_Number_Match_Name(sCmdPlayerName)
                            If CInt(sCmdPlayerSlot) > 900 Then
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            ElseIf CInt(sCmdPlayerSlot) > 800 Then
                                sCmdPlayerName = Chr(34) & "More than 1 player has a name containing: " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                ' The slot is converted to zero-based for clientkick. For example,
                                ' a returned 5 kicks client 4. The full name is fetched with that
                                ' zero-based number so the announcement shows the real player
                                ' name, not the typed fragment.
                                sCmdPlayerSlot = sCmdPlayerSlot - 1
                                sCmdPlayerName = Lcm_Get_Player_Name(sCmdPlayerSlot)
                                sCmdPlayerName = sCmdPlayerName & Chr(34) & " is being kicked for violation of server rules." & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                                Socket_Send_Message("clientkick " & sCmdPlayerSlot)
                            End If
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 35"
                    If InStr(UCase(sRow), "MAX.TEMPBANP.") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "tempban") = True Then
                            ' Partial-name temp ban. It has the same lookup, the same ambiguity
                            ' replies and the same zero-based conversion as kickp, and sends
                            ' tempbanclient.
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, "tempbanp.") + 8)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip
                            sCmdPlayerSlot = Lcm_Get_Slot_Number_Match_Name(sCmdPlayerName)
                            If CInt(sCmdPlayerSlot) > 900 Then
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            ElseIf CInt(sCmdPlayerSlot) > 800 Then
                                sCmdPlayerName = Chr(34) & "More than 1 player has a name containing: " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                sCmdPlayerSlot = sCmdPlayerSlot - 1
                                sCmdPlayerName = Lcm_Get_Player_Name(sCmdPlayerSlot)
                                sCmdPlayerName = sCmdPlayerName & Chr(34) & " is being temp banned for violation of server rules." & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                                Socket_Send_Message("tempbanclient " & sCmdPlayerSlot)
                            End If
                        End If
                    End If

                    '-----------------------------------------------------
                    'Else-if reg command
                    sFunctName = "LCM Timer 36"
                    If InStr(UCase(sRow), "MAX.BANP.") > 0 And InStr(sRow, "ú") > 0 Then
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        bChatSaid = True
                        If Is_Admin_Command_Allowed(sChatColourString, "ban") = True Then
                            ' Partial-name ban. It follows the kickp pattern and sends banclient
                            ' for the zero-based slot.
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, "banp.") + 4)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip
                            sCmdPlayerSlot = Lcm_Get_Slot_Number_Match_Name(sCmdPlayerName)
                            If CInt(sCmdPlayerSlot) > 900 Then
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            ElseIf CInt(sCmdPlayerSlot) > 800 Then
                                sCmdPlayerName = Chr(34) & "More than 1 player has a name containing: " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                sCmdPlayerSlot = sCmdPlayerSlot - 1
                                sCmdPlayerName = Lcm_Get_Player_Name(sCmdPlayerSlot)
                                sCmdPlayerName = sCmdPlayerName & Chr(34) & "is being banned for violation of server rules." & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                                Socket_Send_Message("banclient " & sCmdPlayerSlot)
                            End If
                        End If
                    End If


                    '-----------------------------------------------------
                    'Else-if reg command
                    'To Pbkick a player and give them a time to come back
                    '"max.pbkickp.<time in minutes>.<text which will show on the players screen>.<partial player name>"
                    If InStr(UCase(sRow), "MAX.PBKICKP.<") > 0 And InStr(sRow, "ú") > 0 Then
                        ' Parsed exactly like pbkickx, but the player is found with the
                        ' partial-name lookup. The 801 to 900 result is answered with the
                        ' more-than-one-player message.
                        bChatSaid = True
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        If Is_Admin_Command_Allowed(sChatColourString, "pbkick") = True Then
                            If sRow.Length < 49 Then GoTo ClearAndSkip 'The command is too short

                            iSecondCharsPosition = InStrRev(UCase(sRow), "PBKICKP.<") + 8
                            sSecondChar = sRow.Substring(iSecondCharsPosition)
                            If InStr(sSecondChar, ">.") = 0 Then GoTo ClearAndSkip 'Does not have a time and reason message
                            sSecondChar = sSecondChar.Substring(0, InStr(sSecondChar, ">.") - 1)
                            If IsNumeric(sSecondChar) = True Then
                                iTempBanMinutes = CInt(sSecondChar)
                                If iTempBanMinutes < 0 Then
                                    iTempBanMinutes = 60
                                ElseIf iTempBanMinutes > 10080 Then
                                    iTempBanMinutes = 10080
                                End If
                            End If

                            If InStr(iSecondCharsPosition, UCase(sRow), ".<") = 0 Then GoTo ClearAndSkip
                            iSecondCharsPosition = InStr(iSecondCharsPosition, UCase(sRow), ".<") + 1
                            sBanReason = sRow.Substring(iSecondCharsPosition)
                            If InStr(sBanReason, ">.") = 0 Then GoTo ClearAndSkip 'Does not have a time and reason message
                            sBanReason = sBanReason.Substring(0, InStr(sBanReason, ">.") - 1)
                            'must have a reason

                            If InStr(iSecondCharsPosition, UCase(sRow), ">.") = 0 Then GoTo ClearAndSkip 'There is no second char
                            iSecondCharsPosition = InStr(iSecondCharsPosition, UCase(sRow), ">.") + 1
                            sCmdPlayerName = sRow.Substring(iSecondCharsPosition)
                            If InStrRev(sRow, ">.") = 0 Then GoTo ClearAndSkip
                            sCmdPlayerName = sRow.Substring(InStrRev(sRow, ">.") + 1)
                            If sCmdPlayerName.Length = 0 Then GoTo ClearAndSkip

                            'We have a reason and a temp ban time
                            sCmdPlayerSlot = Lcm_Get_Slot_Number_Match_Name(sCmdPlayerName)
                            If CInt(sCmdPlayerSlot) > 900 Then
                                sCmdPlayerName = Chr(34) & "Can not find player " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            ElseIf CInt(sCmdPlayerSlot) > 800 Then
                                sCmdPlayerName = Chr(34) & "More than 1 player has a name containing: " & sCmdPlayerName & Chr(34)
                                Socket_Send_Message("say " & sCmdPlayerName)
                            Else
                                'send pb server kick X </minutes> <reason>
                                sRconCmd = "pb_sv_kick " & sCmdPlayerSlot & " " & iTempBanMinutes & " " & Chr(34) & sBanReason & Chr(34)
                                Socket_Send_Message(sRconCmd)
                            End If
                        End If
                    End If
                End If
            End If


            '-----------------------------------------------------
ClearAndSkip:
            sFunctName = "LCM Timer 37"
            ' Rows with the ú marker are recorded as C chat. This includes command lines that fell
            ' through or were stopped by ClearAndSkip. The GUID is looked up from the colour-free
            ' speaker name, and an immune GUID skips the banned-word check.
            If InStr(sRow, "ú") > 0 Then
                sRecType = "C"
                sChatDateData = PBuconDate(sRow)
                sPlayerName = PbuconName(sRow)
                sChatColourString = NoColour(sPlayerName)
                sGuid = Lcm_Get_GUID(sChatColourString)
                bBadWordImmune = Is_Gudi_Immune(sGuid)
                sChatMessage = Pbucon_Chat(sRow)
                sBanBadWord = NoColour(sChatMessage)
                If bLcmCheckChat = True And bBadWordImmune = False Then
                    ' A result such as "Swearing~Strike 1" is split at the tilde. The banned
                    ' message becomes "Swearing" and the warning becomes "Strike 1". A "no" result
                    ' leaves both empty, as ClearLoop set them.
                    sBanWordResult = Lcm_Is_Word_Baned(sChatColourString, sBanBadWord)
                    If sBanWordResult <> "no" Then
                        sLcmPlayerBanedMessage = Mid(sBanWordResult, 1, InStr(sBanWordResult, "~") - 1)
                        sLcmPlayerBanChatWarningMessage = sBanWordResult.Remove(0, InStr(sBanWordResult, "~"))
                    End If
                Else
                    ' With chat checking off, or for an immune player, both ban fields are blanked
                    ' so the record shows no infraction.
                    sLcmPlayerBanedMessage = ""
                    sLcmPlayerBanChatWarningMessage = ""
                End If
            Else
                sFunctName = "LCM Timer 38"
                ' Rows without the chat marker are checked as console chat only when
                ' bLcmCheckConsoleChat is set. The first 24 characters of the row are dropped
                ' before searching.
                If bLcmCheckConsoleChat = True Then
                    sChatMessage = sRow.Remove(0, 24)
                    ' Looks for a listed player's coloured name starting within the first 7
                    ' characters of the remaining text. Rows with an empty PlayerColour are
                    ' skipped, and the first match wins because of Exit For.
                    For Each rcGrid As DataGridViewRow In dgvLcmPlayers.Rows
                        If rcGrid.Cells("PlayerColour").Value = "" Then Continue For
                        iColourStringPosition = InStr(sChatMessage, rcGrid.Cells("PlayerColour").Value)
                        If iColourStringPosition = 0 Then Continue For
                        If iColourStringPosition > 7 Then Continue For
                        ' Converts the one-based position to zero-based. For example, a name found
                        ' at position 3 removes 2 leading characters, then the name's own length,
                        ' leaving just the spoken text.
                        If iColourStringPosition > 0 Then iColourStringPosition = iColourStringPosition - 1
                        sRecType = "CC"
                        sChatDateData = PBuconDate(sRow)
                        sPlayerName = rcGrid.Cells("PlayerColour").Value
                        sChatColourString = NoColour(sPlayerName)
                        sChatMessage = sChatMessage.Remove(0, iColourStringPosition).Remove(0, sPlayerName.Length)
                        sBanBadWord = NoColour(sChatMessage)
                        ' bBadWordImmune is still False at this point, because only the
                        ' chat-marker branch sets it. So console chat is checked whenever
                        ' bLcmCheckChat is on.
                        If bLcmCheckChat = True And bBadWordImmune = False Then
                            sBanWordResult = Lcm_Is_Word_Baned(sChatColourString, sBanBadWord)
                            If sBanWordResult <> "no" Then
                                sLcmPlayerBanedMessage = Mid(sBanWordResult, 1, InStr(sBanWordResult, "~") - 1)
                                sLcmPlayerBanChatWarningMessage = sBanWordResult.Remove(0, InStr(sBanWordResult, "~"))
                            End If
                        Else
                            sLcmPlayerBanedMessage = ""
                            sLcmPlayerBanChatWarningMessage = ""
                        End If
                        Exit For
                    Next
                End If
            End If
            'Write chat to the Lcm Table for immediate viewing
            '-----------------------------------------------------
WriteToLcmLog:
            sFunctName = "LCM Timer 39"
            ' When archiving is on, the first record of a day writes a header naming the server.
            ' That happens when the dated archive file does not exist yet.
            If bLcmSaveChatToArchive = True Then
                If File.Exists(sFileLcmArchive) = False Then
                    sLcmArchiveText = sAppName & " LCM Archive file for server #: " & sCurrentServerNumber & vbCrLf
                    sLcmArchiveText = sLcmArchiveText & "Server Name: " & sCurrentServerName & vbCrLf
                    sLcmArchiveText = sLcmArchiveText & "Server Address: " & sCurrentServerIP & ":" & sCurrentServerPort & vbCrLf
                    sLcmArchiveText = sLcmArchiveText & "Log date: " & Now.Year & "-" & Now.Month & "-" & Now.Day
                    sLcmArchiveText = sLcmArchiveText & "--------------------------------------------------"
                    Append_To_Text_File(sLcmArchiveText, sFileLcmArchive)
                End If
                ' Each archive record holds date, type, slot, colour-free name, banned message,
                ' warning, text and GUID, each followed by sLcmArchiveDelimiter. Rows that matched
                ' nothing reach here with every field empty.
                sLcmArchiveText = sChatDateData & sLcmArchiveDelimiter
                sLcmArchiveText = sLcmArchiveText & sRecType & sLcmArchiveDelimiter
                sLcmArchiveText = sLcmArchiveText & sPlayerSlot & sLcmArchiveDelimiter
                sLcmArchiveText = sLcmArchiveText & sChatColourString & sLcmArchiveDelimiter
                sLcmArchiveText = sLcmArchiveText & sLcmPlayerBanedMessage & sLcmArchiveDelimiter
                sLcmArchiveText = sLcmArchiveText & sLcmPlayerBanChatWarningMessage & sLcmArchiveDelimiter
                sLcmArchiveText = sLcmArchiveText & sBanBadWord & sLcmArchiveDelimiter
                sLcmArchiveText = sLcmArchiveText & sGuid & sLcmArchiveDelimiter
                ' A record of eight bare delimiters equals this literal when the delimiter is a
                ' single "|". Such a record is not appended.
                If sLcmArchiveText <> "||||||||" Then
                    Append_To_Text_File(sLcmArchiveText, sFileLcmArchive)
                End If
            End If
            '-----------------------------------------------------
            Select Case sRecType 'Detect the message type
                ' Console chat and player chat rows are stored identically, including any banned
                ' message and infraction text.
                Case "CC" 'Console Chat warning
                    sFunctName = "LCM Timer 40"
                    Dim drNewChat As DataRow = dtLcmChat.NewRow
                    drNewChat.Item("Date") = sChatDateData
                    drNewChat.Item("Rec") = sRecType
                    drNewChat.Item("Slot") = sPlayerSlot
                    drNewChat.Item("Player") = sChatColourString
                    drNewChat.Item("Bad") = sLcmPlayerBanedMessage
                    drNewChat.Item("Infraction") = sLcmPlayerBanChatWarningMessage
                    drNewChat.Item("Chat") = sBanBadWord
                    dtLcmChat.Rows.Add(drNewChat)
                    bNewChat = True
                    drNewChat = Nothing
                Case "C" 'Player Chat
                    sFunctName = "LCM Timer 41"
                    Dim drNewChat As DataRow = dtLcmChat.NewRow
                    drNewChat.Item("Date") = sChatDateData
                    drNewChat.Item("Rec") = sRecType
                    drNewChat.Item("Slot") = sPlayerSlot
                    drNewChat.Item("Player") = sChatColourString
                    drNewChat.Item("Bad") = sLcmPlayerBanedMessage
                    drNewChat.Item("Infraction") = sLcmPlayerBanChatWarningMessage
                    drNewChat.Item("Chat") = sBanBadWord
                    dtLcmChat.Rows.Add(drNewChat)
                    bNewChat = True
                    drNewChat = Nothing

                    '-----------------------------------------------------
                Case "Q" 'QUICKMESSAGE_0 Quick Chat
                    ' Quick chat rows always carry blank Bad and Infraction, because quick
                    ' messages are never word-checked.
                    sFunctName = "LCM Timer 42"
                    Dim drNewChat As DataRow = dtLcmChat.NewRow
                    drNewChat.Item("Date") = sChatDateData
                    drNewChat.Item("Rec") = sRecType
                    drNewChat.Item("Slot") = sPlayerSlot
                    drNewChat.Item("Player") = sChatColourString
                    drNewChat.Item("Bad") = ""
                    drNewChat.Item("Infraction") = ""
                    drNewChat.Item("Chat") = sBanBadWord
                    dtLcmChat.Rows.Add(drNewChat)
                    bNewChat = True
                    drNewChat = Nothing
                    '-----------------------------------------------------
                    '##############################################################
                    '-----------------------------------------------------
                Case "J" ' Connect. Populate the dglLcmPlayers List
                    ' A join adds a table row and then updates the slot's grid row. The same name
                    ' already in that slot only has its age reset, keeping strikes and greeting. A
                    ' different name replaces the row and may be greeted. sGuid is empty here
                    ' because the join branch never sets it.
                    sFunctName = "LCM Timer 43"
                    Dim drNewChat As DataRow = dtLcmChat.NewRow
                    drNewChat.Item("Date") = sChatDateData
                    drNewChat.Item("Rec") = sRecType
                    drNewChat.Item("Slot") = sPlayerSlot
                    drNewChat.Item("Player") = sChatColourString
                    drNewChat.Item("Bad") = ""
                    drNewChat.Item("Infraction") = ""
                    drNewChat.Item("Chat") = sBanBadWord
                    dtLcmChat.Rows.Add(drNewChat)
                    bNewChat = True
                    drNewChat = Nothing
                    ' Grid rows are indexed by slot minus 1. A slot that CInt cannot convert
                    ' raises an error and stops the timer through Err_Handler.
                    iLcmPlayerSlot = CInt(sPlayerSlot) - 1
                    If dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString Then
                        dgvLcmPlayers("AddUpDate", iLcmPlayerSlot).Value = 0
                    Else
                        dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString
                        dgvLcmPlayers("Strikes", iLcmPlayerSlot).Value = 0
                        dgvLcmPlayers("GUID", iLcmPlayerSlot).Value = sGuid
                        dgvLcmPlayers("Greeting", iLcmPlayerSlot).Value = 0
                        dgvLcmPlayers("PlayerColour", iLcmPlayerSlot).Value = sPlayerName
                        dgvLcmPlayers("AddUpDate", iLcmPlayerSlot).Value = 0
                        If bLcmGreetPlayer = True Then Lcm_Greet_Player(sPlayerSlot, sChatColourString)
                    End If

                    ' After any grid change the players are recounted, counting rows with a
                    ' non-blank Player cell. The label is then updated.
                    Dim iNoOfPlayers As Integer = 0
                    For Each row As DataGridViewRow In dgvLcmPlayers.Rows
                        If row.Cells("Player").Value.ToString.Trim.Length > 0 Then iNoOfPlayers += 1
                    Next
                    lblLcmPlayersInList.Text = "Players" & vbCrLf & "In List" & vbCrLf & iNoOfPlayers
                    '-----------------------------------------------------
                Case "L" ' Disconnected. Remove player from slot
                    sFunctName = "LCM Timer 44"
                    ' A leave is recorded in the chat table, and every field of that slot's grid
                    ' row is blanked.
                    Dim drNewChat As DataRow = dtLcmChat.NewRow
                    drNewChat.Item("Date") = sChatDateData
                    drNewChat.Item("Rec") = sRecType
                    drNewChat.Item("Slot") = sPlayerSlot
                    drNewChat.Item("Player") = sChatColourString
                    drNewChat.Item("Bad") = ""
                    drNewChat.Item("Infraction") = ""
                    drNewChat.Item("Chat") = sBanBadWord
                    dtLcmChat.Rows.Add(drNewChat)
                    bNewChat = True
                    drNewChat = Nothing
                    iLcmPlayerSlot = CInt(sPlayerSlot) - 1
                    dgvLcmPlayers("Player", iLcmPlayerSlot).Value = ""
                    dgvLcmPlayers("Strikes", iLcmPlayerSlot).Value = 0
                    dgvLcmPlayers("GUID", iLcmPlayerSlot).Value = ""
                    dgvLcmPlayers("Greeting", iLcmPlayerSlot).Value = 0
                    dgvLcmPlayers("PlayerColour", iLcmPlayerSlot).Value = ""
                    dgvLcmPlayers("AddUpDate", iLcmPlayerSlot).Value = 0

                    Dim iNoOfPlayers As Integer = 0
                    For Each row As DataGridViewRow In dgvLcmPlayers.Rows
                        If row.Cells("Player").Value.ToString.Trim.Length > 0 Then iNoOfPlayers += 1
                    Next
                    lblLcmPlayersInList.Text = "Players" & vbCrLf & "In List" & vbCrLf & iNoOfPlayers


                    '-----------------------------------------------------
                Case "P" ' Update the GUID. Update the Player Name with colour string and IsAdmin
                    sFunctName = "LCM Timer 45"
                    ' P and G records update only the grid, with no chat table row. A matching
                    ' GUID refreshes name, colour, age and admin flag without greeting. A
                    ' different GUID means a new occupant, so strikes and greeting reset and the
                    ' player may be greeted.
                    iLcmPlayerSlot = CInt(sPlayerSlot) - 1
                    If dgvLcmPlayers("GUID", iLcmPlayerSlot).Value = sGuid Then
                        dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString
                        dgvLcmPlayers("PlayerColour", iLcmPlayerSlot).Value = sPlayerName
                        dgvLcmPlayers("AddUpDate", iLcmPlayerSlot).Value = 0
                        If Is_Gudi_An_Admin(sGuid) = True Then
                            dgvLcmPlayers("IsAdmin", iLcmPlayerSlot).Value = 1
                        Else
                            dgvLcmPlayers("IsAdmin", iLcmPlayerSlot).Value = 0
                        End If
                    Else
                        dgvLcmPlayers("GUID", iLcmPlayerSlot).Value = sGuid
                        dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString
                        dgvLcmPlayers("PlayerColour", iLcmPlayerSlot).Value = sPlayerName
                        dgvLcmPlayers("Strikes", iLcmPlayerSlot).Value = 0
                        dgvLcmPlayers("Greeting", iLcmPlayerSlot).Value = 0
                        dgvLcmPlayers("AddUpDate", iLcmPlayerSlot).Value = 0
                        If Is_Gudi_An_Admin(sGuid) = True Then
                            dgvLcmPlayers("IsAdmin", iLcmPlayerSlot).Value = 1
                        Else
                            dgvLcmPlayers("IsAdmin", iLcmPlayerSlot).Value = 0
                        End If
                        If bLcmGreetPlayer = True Then Lcm_Greet_Player(sPlayerSlot, sChatColourString)
                    End If

                    Dim iNoOfPlayers As Integer = 0
                    For Each row As DataGridViewRow In dgvLcmPlayers.Rows
                        If row.Cells("Player").Value.ToString.Trim.Length > 0 Then iNoOfPlayers += 1
                    Next
                    lblLcmPlayersInList.Text = "Players" & vbCrLf & "In List" & vbCrLf & iNoOfPlayers
                    '-----------------------------------------------------
                Case "G" 'Update the Player name.This data arrives slots to slow 
                    sFunctName = "LCM Timer 46"
                    ' A match on either GUID or name counts as the same player and only refreshes
                    ' the row. Otherwise the slot is treated as newly occupied, with counts reset,
                    ' the admin flag set from the GUID and an optional greeting.
                    iLcmPlayerSlot = CInt(sPlayerSlot) - 1
                    If dgvLcmPlayers("GUID", iLcmPlayerSlot).Value.ToString = sGuid Or dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString Then
                        dgvLcmPlayers("GUID", iLcmPlayerSlot).Value = sGuid
                        dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString
                        dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString
                        dgvLcmPlayers("PlayerColour", iLcmPlayerSlot).Value = sPlayerName
                        dgvLcmPlayers("AddUpDate", iLcmPlayerSlot).Value = 0
                    Else
                        dgvLcmPlayers("GUID", iLcmPlayerSlot).Value = sGuid
                        dgvLcmPlayers("Player", iLcmPlayerSlot).Value = sChatColourString
                        dgvLcmPlayers("PlayerColour", iLcmPlayerSlot).Value = sPlayerName
                        dgvLcmPlayers("AddUpDate", iLcmPlayerSlot).Value = 0
                        dgvLcmPlayers("Greeting", iLcmPlayerSlot).Value = 0
                        dgvLcmPlayers("Strikes", iLcmPlayerSlot).Value = 0
                        If Is_Gudi_An_Admin(sGuid) = True Then
                            dgvLcmPlayers("IsAdmin", iLcmPlayerSlot).Value = 1
                        Else
                            dgvLcmPlayers("IsAdmin", iLcmPlayerSlot).Value = 0
                        End If
                        If bLcmGreetPlayer = True Then Lcm_Greet_Player(sPlayerSlot, sChatColourString)
                    End If

                    Dim iNoOfPlayers As Integer = 0
                    For Each row As DataGridViewRow In dgvLcmPlayers.Rows
                        If row.Cells("Player").Value.ToString.Trim.Length > 0 Then iNoOfPlayers += 1
                    Next
                    lblLcmPlayersInList.Text = "Players" & vbCrLf & "In List" & vbCrLf & iNoOfPlayers

            End Select
            '-----------------------------------------------------
            'Bind Checking
            '-----------------------------------------------------
BindCheck:
            ' Reached after every processed row, as well as by bind rows that jumped here
            ' directly. The text and server message are cleared so a bind record never carries the
            ' previous chat text.
            sFunctName = "LCM Timer 47"

            sBanBadWord = ""
            sLcmServerMessage = ""
            '-----------------------------------------------------
            If iLcmBindCheckMode > 0 Then
                sRecType = "BC"
                If InStr(sRow, "key binding match found") > 0 Or InStr(sRow, "key binding matches found]") > 0 Then
                    If InStr(sRow, "vstr") > 0 Then
                    End If
                    ' Only bindings on the mouse wheel keys are acted on. The bind text comes from
                    ' PBuconBindCheckBind, and the slot is found by name with Lcm_Get_Slot_Number.
                    If InStr(sRow, "KEY_MWHEELUP") > 0 Or InStr(sRow, "KEY_MWHEELDOWN") > 0 Then
                        sChatDateData = PBuconDate(sRow)
                        sPlayerName = PbuconName(sRow)
                        sChatColourString = NoColour(sPlayerName)
                        sBanBadWord = PBuconBindCheckBind(sRow)
                        sPlayerSlot = Lcm_Get_Slot_Number(sChatColourString)

                        Dim drNewChat As DataRow = dtLcmChat.NewRow
                        drNewChat.Item("Date") = sChatDateData
                        drNewChat.Item("Rec") = sRecType
                        drNewChat.Item("Slot") = sPlayerSlot
                        drNewChat.Item("Player") = sChatColourString
                        drNewChat.Item("Bad") = ""
                        drNewChat.Item("Infraction") = ""
                        drNewChat.Item("Chat") = sBanBadWord


                        '-----------------------------------------------------
                        'Take Lcm action 

                        sPlayerSlot = sPlayerSlot - 1
                        ' iLcmBindCheckMode picks the response. 1 only logs "C", 2 warns publicly
                        ' with "W", 3 kicks with "K" and 4 sends banclient with "B". The "?" marks
                        ' are used when the slot is "999". sPlayerSlot was reduced by 1
                        ' beforehand, because clientkick and banclient take zero-based numbers.
                        Select Case iLcmBindCheckMode
                            Case 1 'Take no action
                                drNewChat.Item("Bad") = "C" 'Console Chat warning message
                            Case 2 'Send player warning
                                drNewChat.Item("Bad") = "W" 'Console Chat warning message
                                sLcmServerMessage = "say ^3Player " & sChatColourString & " is using the bind: " & sBanBadWord
                                Socket_Send_Message(sLcmServerMessage)
                            Case 3 'Kick

                                If sPlayerSlot = "999" Then
                                    drNewChat.Item("Bad") = "K?" 'unkown kick warning message
                                    sLcmServerMessage = "say Player " & sChatColourString & " is using the bind: " & sBanBadWord
                                    Socket_Send_Message(sLcmServerMessage)
                                Else
                                    drNewChat.Item("Bad") = "K" 'Console Chat warning message

                                    sLcmServerMessage = "say ^3" & sChatColourString & " is being kicked for using the bind: " & sBanBadWord
                                    Socket_Send_Message(sLcmServerMessage)
                                    Socket_Send_Message("clientkick " & sPlayerSlot)
                                End If
                            Case 4 'Ban - Kick for now
                                If sPlayerSlot = "999" Then
                                    drNewChat.Item("Bad") = "B?" 'unkown Ban warning message

                                    sLcmServerMessage = "say Player " & sChatColourString & " is using the bind: " & sBanBadWord
                                    Socket_Send_Message(sLcmServerMessage)
                                Else
                                    drNewChat.Item("Bad") = "B" 'Console Chat warning message
                                    sLcmServerMessage = "say ^3" & sChatColourString & " is being banned for using the bind: " & sBanBadWord
                                    Socket_Send_Message(sLcmServerMessage)
                                    Socket_Send_Message("banclient " & sPlayerSlot)
                                End If
                        End Select
                        ' The row is added only after the mode has set Bad, so the table shows
                        ' what action was taken.
                        dtLcmChat.Rows.Add(drNewChat)
                        bNewChat = True
                        drNewChat = Nothing
                    End If
                    sRow = sRow
                End If
            End If


            '-----------------------------------------------------
ClearLoop:
            ' Shows rows read, rows rejected (read minus used) and rows used. Bind rows that
            ' jumped past the filter are in none of these counts.
            txtLcmPbuconRowsProcessed.Text = "" & Format(iLcmPbuconRowsRead, "#,##0") & " / " & Format(iLcmPbuconRowsRead - iLcmPbuconRowsUsed, "#,##0") & " / " & _
                Format(iLcmPbuconRowsUsed, "#,##0")
            sFunctName = "LCM Timer 48"
            '------------------------------------------
            sMsg = ""
            ' Per-row fields are reset so one row's slot, name, GUID or ban text cannot leak into
            ' the next row's archive or table record.
            sRecType = ""
            sChatDateData = ""
            sPlayerSlot = ""
            sPlayerName = ""
            sChatColourString = ""
            sPlayerSeqNo = ""
            sGuid = ""
            sChatMessage = ""
            sBanBadWord = ""
            sLcmPlayerBanedMessage = ""
            sLcmPlayerBanChatWarningMessage = ""
        Next

        '------------------------------------------
        sFunctName = "LCM Timer 49"
        ' When auto-scroll is on and this pass added chat, the current cell moves to the last row
        ' so the grid scrolls to the newest entry. It only does so once there are more than 2
        ' rows.
        If bLcmAutoScoll = True Then
            If bNewChat = True Then
                bNewChat = False
                If dgvLcmChatData.Rows.Count > 2 Then
                    dgvLcmChatData.CurrentCell = dgvLcmChatData(0, dgvLcmChatData.Rows.Count - 1)
                End If
            End If
        End If
        '------------------------------------------
        '------------------------------------------
        sFunctName = "LCM Timer 50"
        ' Saves this pass's row count. The next tick then skips every row up to the previous last
        ' one.
        iPbuconLogLastRow = iPBuconLogCurrentRow

        ' Turns the timer back on after a complete pass.
        tmrLCM.Enabled = True
        Exit Sub
Err_Handler:
        ' Logs the error number and text, along with the stage label and the row being handled.
        sMsg = "ERROR - " & Err.Number & " " & Err.Description
        Write_To_Error_Log(sFunctName, sMsg, sErrDesc)

        ' Error 53 has no statements, so it falls through to the disable below. Error 57 clears
        ' the error and disables the timer. Any other error also shows a message box. In every
        ' case the timer is left off.
        Select Case Err.Number 'Cancel
            Case 53 'File not found in async load
            Case 57
                Err.Clear()
                tmrLCM.Enabled = False
                Exit Sub
            Case Else
                sMsg = "There was an error during the " & sFunctName & " process."
                sMsg = sMsg & vbCrLf & "If it persists please check the " & sAppName & " Wiki for help"
                sMsg = sMsg & vbCrLf & "You may also go to the support " & sAppName & " forum for help."

                MsgBox(sMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
        End Select
        tmrLCM.Enabled = False
        Exit Sub
    End Sub

#End Region

End Class
