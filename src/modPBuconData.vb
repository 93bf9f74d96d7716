''' <summary>
''' Helpers that filter and parse lines of a UCON console log, look up players, check admin rights,
''' and run the chat bad-word filter. PbuconDataRequired sorts out lines not worth parsing, and the
''' Pbucon* functions pull a name, slot, GUID, chat text or sequence number out of a line using
''' fixed character offsets and marker text. Player lookups read the frmRconMax.dgvLcmPlayers grid,
''' while admin and immunity checks read the dtLcmPlayers and dtRaPlayers tables. Lcm_Is_Word_Baned
''' ranks a match with Lcm_Ban_Value, finds the slot with Lcm_Get_Slot_Number, and may hand off to
''' Lcm_Count_Infraction. Any say, kick or ban commands go out through Socket_Send_Message, shaped
''' by module-level bLcm* and sLcm* settings.
''' </summary>
Module modPbuconData

    ''' <summary>
    ''' Returns True only when the player is flagged IsAdmin in dtLcmPlayers and the matching
    ''' dtRaPlayers row is enabled and has the column for this command set; any command not listed
    ''' in the Select leaves the result False.
    ''' </summary>
    Public Function Is_Admin_Command_Allowed(ByVal sPlayer As String, ByVal sCommand As String) As Boolean
        Dim bAllowed As Boolean = False
        Dim sGuid As String = ""
        Dim lcmRow As DataRow
        Dim raRow As DataRow
        ' An empty name can never match, so it is rejected before either table is scanned.
        If sPlayer.Length = 0 Then Return False

        ' The first row with this exact name and IsAdmin = 1 supplies the GUID that links the
        ' player to the admin table.
        For Each lcmRow In dtLcmPlayers.Rows
            If lcmRow.Item("Player") = sPlayer And lcmRow.Item("IsAdmin") = 1 Then
                sGuid = lcmRow.Item("GUID")
                Exit For
            End If
        Next
        ' No admin row found means there is no GUID to look up rights with.
        If sGuid.Length = 0 Then Return False

        For Each raRow In dtRaPlayers.Rows
            ' Enabled and the per-command columns are compared with the text of True.ToString, so
            ' a row only grants rights when those cells hold that exact text.
            If raRow.Item("GUID") = sGuid And raRow.Item("Enabled") = True.ToString Then
                Select Case sCommand
                    Case "nextmap"
                        If Not raRow.Item("NextMap") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "map"
                        If Not raRow.Item("Map") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "fastrestart"
                        If Not raRow.Item("FastRestart") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "killcam"
                        If Not raRow.Item("KillCam") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "gametype"
                        If Not raRow.Item("GameType") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "kick"
                        If Not raRow.Item("Kick") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "tempban"
                        If Not raRow.Item("TempBan") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "ban"
                        If Not raRow.Item("Ban") = True.ToString Then Exit Select
                        bAllowed = True
                    Case "pbkick"
                        If raRow.Item("PbKick") = True.ToString Then bAllowed = True
                End Select
                ' The loop stops at the first enabled row for this GUID whatever the command
                ' result, so later rows with the same GUID are never consulted.
                Exit For
            End If
        Next

        Return bAllowed
    End Function

    ''' <summary>
    ''' Scans every dtRaPlayers row without stopping early, so any enabled row with this GUID is
    ''' enough to return True.
    ''' </summary>
    Public Function Is_Gudi_An_Admin(ByVal sGuid As String) As Boolean
        Dim bAdmin As Boolean = False
        Dim raRow As DataRow
        ' Only a GUID exactly 32 characters long is looked up; any other length returns False
        ' without touching the table.
        If sGuid.Length <> 32 Then Return bAdmin

        For Each raRow In dtRaPlayers.Rows
            If raRow.Item("GUID") = sGuid And raRow.Item("Enabled") Then bAdmin = True
        Next
        Return bAdmin
    End Function

    ''' <summary>
    ''' Works like Is_Gudi_An_Admin but tests the Immune column and does not look at Enabled, so a
    ''' disabled row can still grant immunity.
    ''' </summary>
    Public Function Is_Gudi_Immune(ByVal sGuid As String) As Boolean
        Dim bImmune As Boolean = False
        Dim raRow As DataRow
        If sGuid.Length <> 32 Then Return bImmune
        For Each raRow In dtRaPlayers.Rows
            If raRow.Item("GUID") = sGuid And raRow.Item("Immune") Then bImmune = True
        Next
        Return bImmune
    End Function

    ''' <summary>
    ''' Reads the on-screen player grid rather than dtLcmPlayers, matching names case-insensitively
    ''' through UCase and stopping at the first hit; returns an empty string when no row matches.
    ''' </summary>
    Public Function Lcm_Get_GUID(ByVal sPlayerName As String)
        Dim lcmPlayer As DataGridViewRow
        Dim sGuid As String = ""
        For Each lcmPlayer In frmRconMax.dgvLcmPlayers.Rows
            If UCase(lcmPlayer.Cells("Player").Value) = UCase(sPlayerName) Then
                sGuid = lcmPlayer.Cells("GUID").Value
                Exit For
            End If
        Next
        ' A matched row with an empty GUID cell yields Nothing, which is turned into an empty
        ' string so callers can test Length.
        If sGuid Is Nothing Then sGuid = ""
        Return sGuid
    End Function

    ''' <summary>
    ''' Rebuilds the chat filter and applies it to the chat table's default view.
    ''' </summary>
    Public Sub Lcm_Filter_Records()
        ' a function in-case custom filters are ever added by users
        Dim bOldValue As Boolean = False
        bOldValue = bLcmAutoScoll
        ' Auto-scroll is switched off while the filter is replaced, so code that checks the flag
        ' sees it off while the view is refiltered; the previous setting is put back afterwards.
        bLcmAutoScoll = False
        Lcm_Filter()
        dtLcmChat.DefaultView.RowFilter = sLcmRowFilter
        bLcmAutoScoll = bOldValue
    End Sub

    ''' <summary>
    ''' Builds the RowFilter text from the show flags. With both kinds hidden it gives "Rec &lt;&gt;
    ''' 'J' AND Rec &lt;&gt; 'L' AND Rec &lt;&gt; 'Q'", and with both shown it stays empty, so the
    ''' view applies no filter.
    ''' </summary>
    Public Sub Lcm_Filter()
        sLcmRowFilter = ""
        If Not bLcmShowJoinLeave Then sLcmRowFilter = "Rec <> 'J' AND Rec <> 'L'"
        If Not bLcmShowQuickChat Then
            ' The AND joiner is only added when a join/leave clause is already present, so the
            ' expression never starts with AND.
            If Not sLcmRowFilter = "" Then sLcmRowFilter &= " AND "
            sLcmRowFilter &= "Rec <> 'Q'"
        End If
    End Sub

    ''' <summary>
    ''' Returns the bind type and key joined by a space, e.g. "KEY_MWHEELUP +attack", or "script
    ''' bind vstr" for any line mentioning vstr.
    ''' </summary>
    Function PBuconBindCheckBind(ByVal sDataRow As String)
        Dim sBind As String = ""
        Dim sKey As String = ""
        Dim iStart As Integer = 0
        Dim iEnd As Integer = 0
        If InStr(1, sDataRow, "vstr") > 0 Then
            sBind = "script bind"
            sKey = "vstr"
        Else
            If InStr(1, sDataRow, "KEY_MWHEELUP = ") > 0 Then
                sBind = "KEY_MWHEELUP"
                ' InStr is 1-based and "KEY_MWHEELUP = " is 15 characters long, so match position
                ' + 14 is the 0-based index of the first character after the pattern; the +16
                ' below does the same for the 17-character down-wheel text.
                iStart = InStr(1, sDataRow, "KEY_MWHEELUP = ") + 14
            ElseIf InStr(1, sDataRow, "KEY_MWHEELDOWN = ") > 0 Then
                sBind = "KEY_MWHEELDOWN"
                iStart = InStr(1, sDataRow, "KEY_MWHEELDOWN = ") + 16
            End If
            ' The key ends at the next "][" or, failing that, at the next "^". When neither wheel
            ' text is found, iStart stays 0 and the key is read from the start of the line.
            iEnd = InStr(iStart + 1, sDataRow, "][")
            If iEnd = 0 Then iEnd = InStr(iStart + 1, sDataRow, "^")
            ' iEnd is 1-based, so iEnd - iStart - 1 stops just before the delimiter. For
            ' "KEY_MWHEELUP = abc][", iStart is 15 and iEnd is 19, giving Substring(15, 3) =
            ' "abc"; with no delimiter, iEnd is 0 and the key stays empty.
            If iEnd > iStart Then sKey = sDataRow.Substring(iStart, iEnd - iStart - 1).Trim
        End If
        Return sBind & " " & sKey
    End Function

    ''' <summary>
    ''' Returns "no" when nothing matches, otherwise "LEVEL~word", where a "(?)" or a "(strikes)"
    ''' marker may follow the level. For a player whose slot is known it also sends the matching
    ''' warning, kick or ban commands.
    ''' </summary>
    Function Lcm_Is_Word_Baned(ByVal sPlayerName As String, ByVal sChatData As String)
        Dim bReturn As String = "no"
        Dim sWord As String
        Dim sChat As String = LCase(sChatData)
        Dim sGoodWord As String
        Dim sNewChatLine As String
        Dim i As Integer = 0
        Dim iUBoundWordsBad As Integer
        Dim iBadLevel As Integer
        Dim iMaxBadLevel As Integer = 0
        Dim sBadLevel As String = ""
        Dim sBadWord As String = ""
        Dim iRemoveChar As Integer = 0
        Dim iPassThroughLevel As Integer = 0
        Dim sPlSlotName As Integer = "999"
        Dim iPbSlot As Integer = 999
        Dim sSayCmd As String = "say "
        Dim sPlayerNameTag As String = "{playername}"
        Dim iStrikes As Integer = 0
        Dim bDoSecondLoopForDuplicateChars As Boolean = False
        ' Whether each level (by Lcm_Ban_Value) is in use, from the LCM Settings boxes.
        Dim abUseLevel() As Boolean = {False, bLcmUseOW, bLcmUseCW, bLcmUseKI, bLcmUseTI, bLcmUseBI}
        ' No bad-word list loaded means there is nothing to match against.
        If Not bLcmBadWordsExist Then Return bReturn 'there is no list therefore nothing to check
        If bLcmGoodWordsExist And bLcmUseGoodWordList Then
            ' In substring mode every occurrence of a good word is replaced with "~", so a bad
            ' word embedded inside a good word can no longer be found.
            If Not bLcmExactMatchGoodWords Then
                'replace all good words in the chat string with '~'
                For Each sGoodWord In LcmWordsGood
                    sChat = sChat.Replace(LCase(sGoodWord), "~")
                Next
            Else
                'replace all good words in the chat string with '~'
                Dim asChatWord As Object = sChat.Split(" ")
                Dim sChatWord As String
                sChat = ""
                For Each sChatWord In asChatWord
                    For Each sGoodWord In LcmWordsGood
                        If sChatWord = LCase(sGoodWord) Then
                            sChatWord = "~"
                            Exit For
                        End If
                    Next
                    ' Exact mode only replaces whole space-separated words equal to a good word.
                    ' Empty pieces from repeated spaces are dropped, so the chat is rebuilt with
                    ' single spaces and a trailing space.
                    If Not sChatWord = "" Then sChat &= sChatWord & " " 'this processes the chat word by word
                Next
            End If
        End If
        ' Removing spaces lets a bad word spelt with gaps between its letters still match.
        If bLcmRemoveSpaces Then sChat = sChat.Replace(" ", "")
Lcm_Check_for_Bad_Word:
        ' LcmWordsBad is a two-row array: row 0 holds the level code and row 1 holds the word,
        ' with one column per entry.
        iUBoundWordsBad = UBound(LcmWordsBad, 2)
        For i = 0 To iUBoundWordsBad
            If InStr(sChat, LCase(LcmWordsBad(1, i))) > 0 Then
                iBadLevel = Lcm_Ban_Value(LcmWordsBad(0, i))
                ' abUseLevel is indexed by Lcm_Ban_Value, so its six entries must line up with
                ' ranks 0-5. Entry 0 is False, so an unknown level code never counts, and only a
                ' strictly higher enabled level replaces the current worst match.
                If iBadLevel > iMaxBadLevel And abUseLevel(iBadLevel) Then
                    iMaxBadLevel = iBadLevel
                    sBadLevel = UCase(LcmWordsBad(0, i))
                    sBadWord = LcmWordsBad(1, i)
                    ' BI has rank 5, the highest, so the search stops as soon as it is found.
                    If iMaxBadLevel = 5 Then GoTo Lcm_Commands
                End If
            End If
        Next
        ' When duplicate-letter removal is on, the check runs a second time on the collapsed text.
        ' The flag limits this to one extra pass, and iMaxBadLevel carries over, so the second
        ' pass can only raise the level.
        If bLcmRemoveDupeChar And Not bDoSecondLoopForDuplicateChars Then
            bDoSecondLoopForDuplicateChars = True
            Dim sChar As String
            Dim sDupeChar As String = ""
            For iRemoveChar = 97 To 122
                sChar = Chr(iRemoveChar)
                sDupeChar = sChar & sChar
                ' Each doubled letter a-z is collapsed until none remain, e.g. "heeelllo" becomes
                ' "helo". Only lowercase letters are touched, which matches the LCase applied to
                ' the chat earlier.
                Do Until Not sChat.Contains(sDupeChar)
                    sChat = sChat.Replace(sDupeChar, sChar)
                Loop
            Next
            GoTo Lcm_Check_for_Bad_Word
        End If

        ' No enabled level matched, so "no" is returned without sending anything.
        If iMaxBadLevel = 0 Then GoTo Lcm_No_Commands
Lcm_Commands:
        bReturn = sBadLevel & "~" & sBadWord
        sPlSlotName = Lcm_Get_Slot_Number(sPlayerName)
        ' 999 is the not-found value from Lcm_Get_Slot_Number. With no slot, no slot command can
        ' be built, so control falls through to the plain warning message whatever the level.
        If sPlSlotName = 999 Then
            bReturn = sBadLevel & "(?)~" & sBadWord
        Else
            ' Server slot commands use slot - 1, so a player in grid slot 4 is targeted as client
            ' 3.
            iPbSlot = sPlSlotName - 1
            ' CW hands off to Lcm_Count_Infraction, which sends its own messages and may kick, and
            ' the new strike count goes into the result, e.g. "CW(2)~word".
            If sBadLevel = "CW" Then
                iStrikes = Lcm_Count_Infraction(sPlSlotName)
                bReturn = sBadLevel & "(" & iStrikes & ")~" & sBadWord
                GoTo Lcm_No_Commands
            ElseIf Not sBadLevel = "OW" Then
                GoTo Lcm_CommandsTwo
            End If
        End If
        ' A template containing {playername} gets the name substituted in place; otherwise the
        ' name is put in front. For player Bob, "{playername} mind your language" becomes "say Bob
        ' mind your language".
        If InStr(sLcmMessageWarning, sPlayerNameTag) > 0 Then
            sSayCmd &= sLcmMessageWarning.Replace(sPlayerNameTag, sPlayerName)
        Else
            sSayCmd &= sPlayerName & " " & sLcmMessageWarning
        End If
        Socket_Send_Message(sSayCmd)
        GoTo Lcm_No_Commands
Lcm_CommandsTwo:
        ' Each severity first says the kick reason, then waits via DelayMe before sending the
        ' kick, temp-ban or ban for iPbSlot, so the message goes out before the action.
        If sBadLevel = "KI" Then
            If InStr(sLcmMessageKickReason, sPlayerNameTag) > 0 Then
                sSayCmd &= sLcmMessageKickReason.Replace(sPlayerNameTag, sPlayerName)
            Else
                sSayCmd &= sPlayerName & " " & sLcmMessageKickReason
            End If
            Socket_Send_Message(sSayCmd)
            DelayMe()
            sSayCmd = "clientkick " & iPbSlot
            Socket_Send_Message(sSayCmd)
        ElseIf sBadLevel = "TI" Then
            If InStr(sLcmMessageKickReason, sPlayerNameTag) > 0 Then
                sSayCmd &= sLcmMessageKickReason.Replace(sPlayerNameTag, sPlayerName)
            Else
                sSayCmd &= sPlayerName & " " & sLcmMessageKickReason
            End If
            Socket_Send_Message(sSayCmd)
            DelayMe()
            sSayCmd = "tempbanclient " & iPbSlot
            Socket_Send_Message(sSayCmd)
        ElseIf sBadLevel = "BI" Then
            If InStr(sLcmMessageKickReason, sPlayerNameTag) > 0 Then
                sSayCmd &= sLcmMessageKickReason.Replace(sPlayerNameTag, sPlayerName)
            Else
                sSayCmd &= sPlayerName & " " & sLcmMessageKickReason
            End If
            Socket_Send_Message(sSayCmd)
            DelayMe()
            sSayCmd = "banclient " & iPbSlot
            Socket_Send_Message(sSayCmd)
        End If
Lcm_No_Commands:
        Return bReturn
    End Function

    ''' <summary>
    ''' Adds a strike for the player in iSlot and decides what to send. With iLcmKickAt 3 and
    ''' iLcmWarnAt 1, the first offence gives 1 and a warning, the second gives 2 (iLcmKickAt - 1)
    ''' and the final warning, and the third gives 3 and a kick. Returns the new count.
    ''' </summary>
    Public Function Lcm_Count_Infraction(ByVal iSlot As Integer)
        Dim iPbSlot As Integer
        Dim iPlSlot As Integer
        Dim iReturn As Integer = 0
        Dim iStrikes As Integer = 0
        Dim sSayCmd As String = "say "
        Dim sPlayerNameTag As String = "{playername}"
        Dim sPlayerName As String = ""
        iPbSlot = iSlot - 1
        iPlSlot = iSlot - 1
        ' The grid row is taken as iSlot - 1, so slot n must sit at row n - 1.
        iStrikes = CInt(frmRconMax.dgvLcmPlayers.Rows(iPbSlot).Cells("Strikes").Value)
        sPlayerName = frmRconMax.dgvLcmPlayers.Rows(iPbSlot).Cells("Player").Value
        iReturn = iStrikes + 1
        ' When the limit is reached, the kick reason is said and the player is removed; the
        ' Strikes cell is not incremented on this path.
        If iReturn >= iLcmKickAt Then 'Kick
            If InStr(sLcmMessageKickReason, sPlayerNameTag) > 0 Then
                sSayCmd &= sLcmMessageKickReason.Replace(sPlayerNameTag, sPlayerName)
            Else
                sSayCmd &= sPlayerName & " " & sLcmMessageKickReason
            End If
            Socket_Send_Message(sSayCmd)
            DelayMe()
            ' sLcmCwKickType picks ban or tempban, and any other value falls back to clientkick.
            If sLcmCwKickType = "ban" Then
                sSayCmd = "banclient " & iPlSlot
            ElseIf sLcmCwKickType = "tempban" Then
                sSayCmd = "tempbanclient " & iPlSlot
            Else
                sSayCmd = "clientkick " & iPlSlot
            End If
            Socket_Send_Message(sSayCmd)
        Else
            ' The final-warning test comes before the iLcmWarnAt test, so one count below the kick
            ' limit always gets the final message. Counts below iLcmWarnAt are recorded silently.
            If iReturn = (iLcmKickAt - 1) Then
                If InStr(sLcmMessageWarningFinal, sPlayerNameTag) > 0 Then
                    sSayCmd &= sLcmMessageWarningFinal.Replace(sPlayerNameTag, sPlayerName)
                Else
                    sSayCmd &= sPlayerName & " " & sLcmMessageWarningFinal
                End If
                Socket_Send_Message(sSayCmd)
            ElseIf iReturn >= iLcmWarnAt Then
                If InStr(sLcmMessageWarning, sPlayerNameTag) > 0 Then
                    sSayCmd &= sLcmMessageWarning.Replace(sPlayerNameTag, sPlayerName)
                Else
                    sSayCmd &= sPlayerName & " " & sLcmMessageWarning
                End If
                Socket_Send_Message(sSayCmd)
            End If
            frmRconMax.dgvLcmPlayers.Rows(iPbSlot).Cells("Strikes").Value += 1
        End If
        Return iReturn
    End Function

    ''' <summary>
    ''' Extracts a 32-character GUID from a line, or returns an empty string when the line has
    ''' neither supported form.
    ''' </summary>
    Public Function Pbucon_Guid(ByVal sDataRow As String)
        Dim sGuid As String = ""
        Dim iStart As Integer = 0
        Dim iEnd As Integer = 0
        Dim sText As String = ""

        If InStr(sDataRow, "Player GUID Computed") > 0 Then
            ' Uses a fixed layout: the first 54 characters are dropped and the next 32 are taken
            ' as the GUID.
            sGuid = sDataRow.Remove(0, 54)
            sGuid = Mid(sGuid, 1, 32)
        ElseIf InStr(sDataRow, " -> Server: ") > 0 And InStr(sDataRow, "(-)") > 0 Then
            ' Drops the first 32 characters and the first word after them, then takes the next 32
            ' characters as the GUID.
            sText = sDataRow.Remove(0, 32).Trim
            iStart = InStr(1, sText, " ")
            sText = sText.Remove(0, iStart).Trim
            sGuid = Mid(sText, 1, 32)
        End If
        Return sGuid

    End Function

    Public Function Pbucon_Chat(ByVal sDataRow As String)
        Dim sChat As String = ""
        ' Removes everything up to and including the first "ú". With no "ú", InStr returns 0 and
        ' the whole line comes back unchanged.
        sChat = sDataRow.Remove(0, InStr(sDataRow, "ú"))
        Return sChat
    End Function

    Public Function Pbucon_Quick_Chat(ByVal sDataRow As String)
        Dim sQuickChat As String = ""
        sQuickChat = sDataRow.Remove(0, InStr(sDataRow, "ú"))
        ' Same split as Pbucon_Chat, with the QUICKMESSAGE_ prefix stripped from the result.
        Return sQuickChat.Replace("QUICKMESSAGE_", "")
    End Function

    ''' <summary>
    ''' Slices fixed positions, so the line must be at least 20 characters long or Substring throws.
    ''' The pieces at 0-based 7-10, 1-2, 4-5 and 12-19 are rejoined in that order with dashes and a
    ''' space.
    ''' </summary>
    Public Function PBuconDate(ByVal sDataRow As String)
        Dim sReturn As String = ""
        Dim sYY As String = sDataRow.Substring(1, 2)
        Dim sMM As String = sDataRow.Substring(4, 2)
        Dim sDD As String = sDataRow.Substring(7, 4)
        Dim sHHmmss As String = sDataRow.Substring(12, 8)
        sReturn = sDD & "-" & sYY & "-" & sMM & " " & sHHmmss 'Convert to SQL Date
        Return sReturn
    End Function

    ''' <summary>
    ''' Returns the Slot cell of the first grid row whose Player equals the name, or 999 when none
    ''' does. Unlike Lcm_Get_Slot_Number, it does not fold case with UCase.
    ''' </summary>
    Function LcmSlotFromPlayerlist(ByVal sPlayerName As String)
        Dim lcmPlayer As DataGridViewRow
        Dim iReturn As Integer = 999
        For Each lcmPlayer In frmRconMax.dgvLcmPlayers.Rows
            If lcmPlayer.Cells("Player").Value = sPlayerName Then
                iReturn = lcmPlayer.Cells("Slot").Value
                Exit For
            End If
        Next
        Return iReturn
    End Function

    ''' <summary>
    ''' For connect, disconnect and GUID lines the slot is the text between the first "#" and the
    ''' next ")". For "x#12)", iStart is 2 (0-based index of "1") and iEnd is 5, so Substring(2, 2)
    ''' gives "12".
    ''' </summary>
    Public Function PbuconSlot(ByVal sDataRow As String)
        Dim sReturn As String = ""
        Dim iStart As Integer = 0
        Dim iEnd As Integer = 0
        Dim sText As String = ""
        If InStr(sDataRow, " -> Server: New Connection") > 0 Then
            iStart = InStr(1, sDataRow, "#")
            iEnd = InStr(iStart, sDataRow, ")")
            sReturn = sDataRow.Substring(iStart, iEnd - iStart - 1)
        ElseIf InStr(sDataRow, " -> Server: Lost Connection ") > 0 Then
            iStart = InStr(1, sDataRow, "#")
            iEnd = InStr(iStart, sDataRow, ")")
            sReturn = sDataRow.Substring(iStart, iEnd - iStart - 1)
        ElseIf InStr(sDataRow, " -> Server: Player GUID Computed ") > 0 Then
            iStart = InStr(1, sDataRow, "#")
            iEnd = InStr(iStart, sDataRow, ")")
            sReturn = sDataRow.Substring(iStart, iEnd - iStart - 1)
        ElseIf InStr(sDataRow, " -> Server: ") > 0 And InStr(sDataRow, "(-)") > 0 Then
            ' For other server lines with "(-)", the slot is the first word after the 32-character
            ' prefix.
            sText = sDataRow.Remove(0, 32).Trim
            iStart = InStr(1, sText, " ")
            sReturn = Mid(sText, 1, iStart).Trim
        End If
        Return sReturn
    End Function

    ''' <summary>
    ''' Returns the number after the last "(seq " on a New Connection line; any other line is
    ''' returned unchanged, not emptied.
    ''' </summary>
    Public Function PbuconSeqNo(ByVal sDataRow As String)
        Dim sSlot As String = sDataRow
        Dim iStart As Integer = 0
        Dim iEnd As Integer = 0
        If InStr(sSlot, "] -> Server: New Connection") > 1 Then
            iStart = InStrRev(sSlot, "(seq ")
            ' Remove(0, iStart + 4) removes everything through the five-character "(seq ", and the
            ' ")" is then stripped, so "...(seq 345)" yields "345".
            sSlot = sDataRow.Remove(0, iStart + 4).Replace(")", "")
        End If
        Return sSlot
    End Function

    ''' <summary>
    ''' Picks the player name out of a line using the marker text that identifies its type; returns
    ''' an empty string when no branch applies.
    ''' </summary>
    Public Function PbuconName(ByVal sDataRow As String)
        Dim sPlayer As String = ""
        Dim iStart As Integer = 0
        Dim iEnd As Integer = 0

        If InStr(sDataRow, "KEY_MWHEELDOWN") > 0 Or InStr(sDataRow, "KEY_MWHEELUP") > 0 Then
            ' Skips "(-)" plus the character after it, then keeps the text before the first "] [".
            iStart = InStr(sDataRow, "(-)") + 3
            sPlayer = sDataRow.Remove(0, iStart).Trim
            iStart = InStr(sPlayer, "] [") - 1
            sPlayer = Mid(sPlayer, 1, iStart)
        ElseIf InStr(sDataRow, "EXE_PLAYERKICKED") > 0 Then
            ' The first 24 characters, the same prefix length PbuconDataRequired strips, are
            ' dropped along with the kicked marker, then everything through the first ":".
            sPlayer = sDataRow.Remove(0, 24)
            sPlayer = sPlayer.Replace(" EXE_PLAYERKICKED", "")
            iStart = InStr(sPlayer, ":")
            sPlayer = sPlayer.Remove(0, iStart)
            ' With tag removal on, everything up to and including the first "]" is also dropped
            ' from the name.
            If bLcmRemoveTagsFromChat Then
                iStart = InStr(sPlayer, "]")
                sPlayer = sPlayer.Remove(0, iStart)
            End If
        ElseIf InStr(sDataRow, " -> Server: Player GUID Computed ") > 0 Then
            ' The name is the rest of the line after the first space found at least five
            ' characters past the "#".
            iStart = InStr(30, sDataRow, "#")
            iEnd = InStr(iStart + 5, sDataRow, " ")
            sPlayer = sDataRow.Remove(0, iEnd).Trim
        ElseIf InStr(sDataRow, " -> Server: New Connection") > 0 Then
            ' The name is the text between the first two double quotes from position 30 on; the
            ' 1-based iStart doubles as the 0-based index just after the opening quote.
            iStart = InStr(30, sDataRow, Chr(34))
            iEnd = InStr(iStart + 1, sDataRow, Chr(34))
            sPlayer = sDataRow.Substring(iStart, iEnd - iStart - 1)
        ElseIf InStr(sDataRow, " -> Server: Lost Connection ") > 0 Then
            ' The name is everything after the first space following "(-)".
            iStart = InStr(30, sDataRow, "(-)")
            iEnd = InStr(iStart, sDataRow, " ")
            sPlayer = sDataRow.Remove(0, iEnd).Trim
        Else
            iStart = InStr(sDataRow, "QUICKMESSAGE_")
            If iStart > 0 Then
                ' Quick messages and chat share a layout: after the 24-character prefix, the name
                ' runs up to the "ú" separator, and everything from the separator on is removed.
                sPlayer = sDataRow.Remove(0, 24)
                iStart = InStr(sPlayer, "ú")
                sPlayer = sPlayer.Remove(iStart - 1, sPlayer.Length - iStart + 1)
            Else
                iStart = InStr(sDataRow, "ú")
                If iStart > 0 Then
                    sPlayer = sDataRow.Remove(0, 24)
                    iStart = InStr(sPlayer, "ú")
                    sPlayer = sPlayer.Remove(iStart - 1, sPlayer.Length - iStart + 1)
                    If bLcmRemoveTagsFromChat Then
                        iStart = InStr(sPlayer, "]")
                        sPlayer = sPlayer.Remove(0, iStart)
                    End If
                ElseIf InStr(sDataRow, " -> Server: ") > 0 And InStr(sDataRow, "(-)") > 0 Then
                    ' Other server lines with "(-)" use the same quoted-name rule as New
                    ' Connection.
                    iStart = InStr(30, sDataRow, Chr(34))
                    iEnd = InStr(iStart + 1, sDataRow, Chr(34))
                    sPlayer = sDataRow.Substring(iStart, iEnd - iStart - 1)
                End If
            End If
        End If
        Return sPlayer
    End Function

    ''' <summary>
    ''' Ranks the level codes, case-insensitively, from 1 (OW) to 5 (BI), with 0 for anything else.
    ''' Lcm_Is_Word_Baned relies on the order to keep the worst match and uses the rank as an index
    ''' into its six-entry array.
    ''' </summary>
    Public Function Lcm_Ban_Value(ByVal sBanType As String) As Integer
        Dim iReturn As Integer
        Select Case UCase(sBanType)
            Case "OW"
                iReturn = 1
            Case "CW"
                iReturn = 2
            Case "KI"
                iReturn = 3
            Case "TI"
                iReturn = 4
            Case "BI"
                iReturn = 5
            Case Else
                iReturn = 0
        End Select
        Return iReturn
    End Function

    ''' <summary>
    ''' Case-insensitive partial match: 999 when no name contains the text, 888 when several do,
    ''' otherwise the slot of the single match. For example, "bo" against "Bob" and "Bobby" gives
    ''' 888.
    ''' </summary>
    Public Function Lcm_Get_Slot_Number_Match_Name(ByVal sPlayerName As String)
        Dim iReturn As Integer = 999
        Dim lcmPlayer As DataGridViewRow
        Dim iCountFound As Integer = 0
        For Each lcmPlayer In frmRconMax.dgvLcmPlayers.Rows
            If InStr(UCase(lcmPlayer.Cells("Player").Value), UCase(sPlayerName)) > 0 Then
                iReturn = lcmPlayer.Cells("Slot").Value
                iCountFound += 1
            End If
        Next
        If iCountFound = 0 Then
            iReturn = 999
        ElseIf iCountFound > 1 Then
            iReturn = 888
        End If
        Return iReturn
    End Function

    ''' <summary>
    ''' Case-insensitive whole-name match that returns the first row's slot, or 999 when no row
    ''' matches.
    ''' </summary>
    Public Function Lcm_Get_Slot_Number(ByVal sPlayerName As String)
        Dim iReturn As Integer = 999
        Dim lcmPlayer As DataGridViewRow
        For Each lcmPlayer In frmRconMax.dgvLcmPlayers.Rows
            If UCase(lcmPlayer.Cells("Player").Value) = UCase(sPlayerName) Then
                iReturn = lcmPlayer.Cells("Slot").Value
                Exit For
            End If
        Next
        Return iReturn
    End Function

    ''' <summary>
    ''' Uses iSlot directly as the grid row index, whereas Lcm_Count_Infraction reads row iSlot - 1.
    ''' An empty cell comes back as an empty string.
    ''' </summary>
    Function Lcm_Get_Player_Name(ByVal iSlot As Integer)
        Dim sReturn As String = ""
        sReturn = frmRconMax.dgvLcmPlayers.Rows(iSlot).Cells("Player").Value
        If sReturn Is Nothing Then sReturn = ""
        Return sReturn
    End Function

    ''' <summary>
    ''' Returns False for blank, short or noise lines, and True for anything that passes every
    ''' check.
    ''' </summary>
    Public Function PbuconDataRequired(ByVal sDataRow As String) As Boolean
        Dim bReturn As Boolean = True
        If sDataRow.Trim.Length = 0 Then Return False 'ignore blank lines
        If sDataRow.Trim.Length = 2 Then Return False 'ignore blank lines
        If sDataRow.Trim.Length = 13 Then Return False 'ignore ']The Cheat Protection server has been started'
        If sDataRow.Trim.Length = 24 Then Return False 'ignore initialisation line
        ' The trimmed length must be at least 26, which also guarantees the Remove(0, 24) calls
        ' below have enough characters.
        If sDataRow.Trim.Length < 26 Then Return False 'all of the lines we need are longer than 26 characters
        ' After the 24-character prefix, a line that is purely numeric is skipped.
        If IsNumeric(sDataRow.Remove(0, 24).Trim) Then Return False 'ignore pb player stats
        ' With dots, colons and dashes stripped, date and time lines become numeric and are
        ' skipped too.
        If IsNumeric(sDataRow.Remove(0, 24).Trim.Replace(".", "").Replace(":", "").Replace("-", "")) Then Return False 'ignore lines from tail (dates and times)
        ' From here on each check drops a line containing a known marker. Every match returns
        ' False immediately, so the order does not change the result and a new marker can go
        ' anywhere before the final Return.
        If InStr(sDataRow, " ->PBSV: ") > 0 Then Return False 'ignore these PB lines
        ' Mid with start Length - 1 and length 2 reads the last two characters, so any line ending
        ' in "^7" is skipped.
        If Mid(sDataRow, sDataRow.Length - 1, 2) = "^7" Then Return False 'ignore these PB lines
        If InStr(sDataRow, "Monitoring Log File Create") > 0 Then Return False '<- Monitoring Log File Created. BAD DATA
        If InStr(sDataRow, " PunkBuster UDP Console Applet") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Copyright 2006 by Even Balance") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Server Address") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Resolving ...") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Server IP: ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Server Port: ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " My Address: ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Login Name: ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " **Console active. ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " **Press [Enter] to initiate challenge. ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Auto-resuming prior session, ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " Received Server Challenge, ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " -> Server: PB UCON Session ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " ->PBSV: PB UCON Session ") > 0 Then Return False 'ignore these PB lines
        If InStr(sDataRow, " ->Freeing Corpse ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Cloning Player ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->      dvar set ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Sending smoke grenade ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->VEH_LinkPlayer: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->VEH_UnlinkPlayer: Player ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Rcon from ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Server: Updating session ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Server: Session updated") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Server: mp_") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->SERVER: Adjusted client ping ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: [From ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->  Domain is any text") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "g_rconmax") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "sv_maxclients") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "sv_mapRotationCurrent") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "sv_mapRotation") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " Domain is any ") > 0 Then Return False 'mp_dome etc

        If InStr(sDataRow, " ->map: mp_") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->num ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->--") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->G_FreeEntity: Player ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " EXE_DISCONNECTED") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " EXE_TIMEDOUT") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->DEDICATED SERVER: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Received packet ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "DynEnt_WriteGameState") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Setting g_gametype: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Setting map: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Current language: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Current search path:") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->C:\") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->    localized assets ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->handle 1: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " files in iwd files") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Unloaded ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->PMem_Free(") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Loading ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->used ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Waited ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->gamename: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->gamedate: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->^1Error: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->reauthenticating dedicated server") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->DW_") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->IP specified on command line") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Advertising on ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->Session creation complete") > 0 Then Return False 'ignore these A11 lines

        If InStr(sDataRow, " -> Server: VIOLATION (COMFAIL) ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "PB INIT FAILURE") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: PB UCON ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: Player List: ") > 0 Then Return False 'ignore these A11 lines

        If InStr(sDataRow, " ->map_rotate...") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " ->==== ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "pb_sv_plist") > 0 Then Return False 'ignore this Call to retrieve player list
        If InStr(sDataRow, " -> Server: End of Player List ") > 0 Then Return False 'ignore this "End of Player List" line
        If InStr(sDataRow, ":reconnect. same qport: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: Master Query Sent ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: Received Master Security Information") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: RESTRICTION: ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: VIOLATION ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, " -> Server: Screenshot ") > 0 Then Return False 'ignore these A11 lines
        If InStr(sDataRow, "Delta request from") > 0 Then Return False '<- Delta request from. BAD DATA
        If InStr(sDataRow, "EXE_TRANSMITERROR") > 0 Then Return False
        If InStr(sDataRow, " ->Client ") > 0 Then Return False
        If InStr(sDataRow, " ->Not a lan address") > 0 Then Return False
        If InStr(sDataRow, " ->Got IV ") > 0 Then Return False
        If InStr(sDataRow, " ->Decrypted authticket for client") > 0 Then Return False
        If InStr(sDataRow, " ->License type is ") > 0 Then Return False
        If InStr(sDataRow, " ->UserID is ") > 0 Then Return False
        If InStr(sDataRow, " ->LicenseID is ") > 0 Then Return False
        If InStr(sDataRow, " ->Server: Set client ") > 0 Then Return False
        If InStr(sDataRow, " ->Going from CS_FREE to CS_CONNECTED ") > 0 Then Return False
        If InStr(sDataRow, " ->      phys_buoyancyRippleFrequency ") > 0 Then Return False
        ' Only lines that matched none of the checks above reach this point and are reported as
        ' needed.
        Return bReturn
    End Function
End Module
