''' <summary>
''' Reads queued text replies from a game server's remote console and turns each one into updates on
''' the frmRconMax and frmUnBanPlayer forms. Process_Rx_Data walks the shared MessageQ array and
''' marks each entry "OLD" so it is handled only once. Each line then passes through filters. Fixed
''' replies change iAmIConnected. Lines shaped as "name value" are split into a lowercase variable
''' name and a cleaned value, and a large Select writes that value into the matching control; a few
''' names also drive the map list, the rotation grid and a next-map announcement. Lines that arrive
''' after a "num" header line and before the next line containing "g_rconmax" are instead appended
''' to RawPlayerArray, so player capture depends on that order of lines and on the shared
''' bPlayerDataFound and bPlayerFirstNewRow flags.
''' </summary>
Module modProcessRxData
    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from MessageQ, and all output goes
    ''' to form controls, shared variables and, in the rotation case, a say command sent back to the
    ''' server. Handled columns are flagged, so later calls act only on columns queued since and
    ''' never redo old ones.
    ''' </summary>
    Public Sub Process_Rx_Data()
        ' sMsg holds the raw queue text. sVariable and sData hold the name and value split out of
        ' it, and sData also carries a player row to the label at the end. i1 indexes queue
        ' columns, and i2 holds scratch InStr positions.
        Dim sMsg As String = ""
        Dim i1 As Integer = 0
        Dim i2 As Integer = 0
        Dim sVariable As String = ""
        Dim sData As String = ""

        ' MessageQ is read as a two-row array with one column per message: row 0 holds the text
        ' and row 1 a status marker. UBound on dimension 2 therefore gives the last column index.
        i1 = UBound(MessageQ, 2)
        ' A queue with a single column whose text is empty counts as empty, and the method leaves
        ' at once. With more columns, empty ones are skipped one by one inside the loop instead.
        ' i1 only serves this check, because the For below resets it to 0.
        If i1 = 0 AndAlso MessageQ(0, 0) = "" Then Exit Sub
        ' Columns are visited from 0 upward, so replies are handled in the order they were queued.
        ' The For reads its upper bound once when it starts, so columns added during the loop wait
        ' for the next call.
        For i1 = 0 To UBound(MessageQ, 2)
            ' A column is passed over when its text is empty or when an earlier call already
            ' marked it OLD. Both tests are evaluated, because Or does not short-circuit.
            If MessageQ(0, i1) = "" Or MessageQ(1, i1) = "OLD" Then
                'bad data skip the line NEXT
            Else
                'data value
                sMsg = MessageQ(0, i1)
                ' The column is flagged before any parsing is done. Because of that, every exit
                ' below, including the Continue For and GoTo jumps, leaves it marked, and it is
                ' never handled twice.
                MessageQ(1, i1) = "OLD"
                '
                '******************************************
                '******************************************
                '  Filtering Section
                '******************************************
                '******************************************
                Select Case sMsg.Trim
                    Case "Invalid password."
                        ' A rejected password shows the same text in the connect response box and
                        ' resets the shared connection state to 0.
                        frmRconMax.txtConnectMessageResponce.Text = "Invalid password."
                        iAmIConnected = 0
                    Case "ÿÿÿÿprint"
                        ' The state can only rise here. If it is already 2 or higher, nothing
                        ' changes. The response box is cleared only on the step up from a lower
                        ' value.
                        If iAmIConnected < 2 Then
                            frmRconMax.txtConnectMessageResponce.Text = ""
                            iAmIConnected = 2
                        End If
                    Case Else
                        ' The second filter matches a lowercased copy, so these two replies are
                        ' caught whatever their letter case. Their branches hold no code, which
                        ' simply drops the line.
                        Select Case LCase(sMsg.Trim)
                            Case "domain is any text"
                                'the server asks for domain
                                'maybe the user ignored this one
                            Case "server info settings:"
                                'all popup about this one so skip everything above
                            Case Else

                                ' Any line that contains this text is dropped whole. It reaches
                                ' neither the settings parser nor the player-row code, and the
                                ' loop moves on to the next column.
                                If InStr(sMsg, "unknown dvar") > 0 Then
                                    'break this answer twice
                                Else
                                    ' The g_rconmax marker separates player capture from settings.
                                    ' A line without it counts as a player row while
                                    ' bPlayerDataFound is set. A line with it ends any capture in
                                    ' progress and is then parsed like a setting; when it starts
                                    ' with g_rconmax, that leads to the g_rconmax case further
                                    ' down.
                                    If InStr(sMsg, "g_rconmax") = 0 Then
                                        ' When capture is off, a line without the marker is not a
                                        ' player row. It continues to the PunkBuster check and the
                                        ' name/value split like any other setting.
                                        If bPlayerDataFound Then
                                            'put data into players screen
                                            sData = sMsg
                                            ' The jump skips all setting parsing. The label sits
                                            ' inside this same Else block, so the row goes
                                            ' straight to the storing code that follows the
                                            ' settings Select.
                                            GoTo Process_Player_Data
                                        End If
                                    Else
                                        'must be new data about the game
                                        bPlayerDataFound = False
                                    End If

                                    ' Besides filling this box, a line containing the PunkBuster
                                    ' text still goes on through the name/value split below, like
                                    ' any other line.
                                    If InStr(sMsg, "PunkBuster Server (v") > 0 Then
                                        ' The version text is taken from the ninth character on,
                                        ' with the word Enabled removed and outer spaces trimmed.
                                        ' Example: "12345678PunkBuster Server (vX) Enabled" gives
                                        ' "PunkBuster Server (vX) Enabled" from Mid, and the box
                                        ' receives "PunkBuster Server (vX)".
                                        frmRconMax.txtServerGenPbVer.Text = Mid(sMsg, 9).Replace("Enabled", "").Trim
                                    End If

                                    ' These two names match only when the lowercased line starts
                                    ' with them (InStr returns 1). Their value is read from the
                                    ' last character alone, so "g_compassShowEnemies 1" yields "1"
                                    ' and checks the box. Only the ending matters, whatever comes
                                    ' before it.
                                    If InStr(LCase(sMsg), "g_compassshowenemies") = 1 Then
                                        ' sVariable gets this name so that the Select below finds
                                        ' no Case for it. The value is therefore written only to
                                        ' the check box and nowhere else.
                                        sVariable = "g_compassshowenemies"
                                        sData = Microsoft.VisualBasic.Right(sMsg, 1)
                                        ' The one-character string is compared with the text "0",
                                        ' so only a final "0" unchecks the box.
                                        If sData = "0" Then
                                            frmRconMax.chkServerGenShowEnemiesCompass.Checked = False
                                        Else
                                            frmRconMax.chkServerGenShowEnemiesCompass.Checked = True
                                        End If
                                    ElseIf InStr(LCase(sMsg), "sv_disableclientconsole") = 1 Then
                                        ' Same start-of-line match and last-character rule as the
                                        ' compass setting, applied here to the client console
                                        ' check box.
                                        sVariable = "sv_disableclientconsole"
                                        sData = Microsoft.VisualBasic.Right(sMsg, 1)
                                        If sData = "0" Then
                                            frmRconMax.chkServerGenDisableClientConsole.Checked = False
                                        Else
                                            frmRconMax.chkServerGenDisableClientConsole.Checked = True
                                        End If
                                    Else
                                        ' A line with no space cannot be split into a name and a
                                        ' value, so it is dropped here. The Continue For also
                                        ' keeps it out of the player-row code after the label.
                                        If InStr(sMsg, " ") = 0 Then
                                            'this is a bad line of data
                                            Continue For
                                        Else
                                            ' Mid keeps everything up to and including the first
                                            ' space, so sVariable still ends with that space.
                                            ' Example: in "sv_maxclients 24" the first space is at
                                            ' position 14, which gives "sv_maxclients " (14
                                            ' characters).
                                            sVariable = Mid(sMsg, 1, InStr(sMsg, " "))
                                            ' Replace removes every occurrence of that
                                            ' name-plus-space in the line, not just the first, and
                                            ' Trim tidies what remains. Example: "sv_maxclients
                                            ' 24" becomes "24".
                                            sData = sMsg.Replace(sVariable, "").Trim
                                            ' The name is trimmed of its space, stripped of double
                                            ' quotes and lowercased. Every Case below is written
                                            ' to match that form, so a quoted name such as
                                            ' "sv_pure" in quotes ends up as sv_pure.
                                            sVariable = LCase(sVariable.Trim.Replace(ControlChars.Quote, ""))
                                        End If
                                    End If

                                    ' When the value contains "default:", everything from four
                                    ' characters before that word onward is cut off. Example: with
                                    ' "default:" starting at position 12, Left keeps the first 7
                                    ' characters, and Trim then removes outer spaces.
                                    i2 = InStr(sData, "default:")
                                    If i2 > 0 Then
                                        sData = Trim(Microsoft.VisualBasic.Left(sData, i2 - 5))
                                    End If
                                    ' A value is trimmed further only when it starts with "is:";
                                    ' then everything up to and including its first space is
                                    ' dropped. Example: for is: "24" the first space is at
                                    ' position 4, so Mid from 5 leaves "24" in quotes, and the
                                    ' next two lines remove those quotes.
                                    i2 = InStr(sData, "is:")
                                    If i2 = 1 Then
                                        i2 = InStr(sData, " ") + 1
                                        sData = Trim(Microsoft.VisualBasic.Mid(sData, i2))
                                    End If
                                    ' Chr(34) is the double quote. At most one quote is removed
                                    ' from each end, so a value wrapped in quotes loses them,
                                    ' while quotes inside the value stay. A lone quote becomes an
                                    ' empty value.
                                    If Microsoft.VisualBasic.Left(sData, 1) = Chr(34) Then sData = Microsoft.VisualBasic.Mid(sData, 2)
                                    If Microsoft.VisualBasic.Right(sData, 1) = Chr(34) Then sData = Microsoft.VisualBasic.Left(sData, sData.Length - 1)
                                    ' sVariable is already lowercase, so a Case can only match a
                                    ' lowercase string. Names with capitals further down are
                                    ' wrapped in LCase for that reason. A name with no Case
                                    ' changes nothing and leaves through the Continue For after
                                    ' the Select.
                                    Select Case sVariable
                                        ' Each text setting follows one pattern: the cleaned value
                                        ' goes into its control, and the control is painted with
                                        ' the MyColourDataClean background and text colours. A
                                        ' later value for the same name overwrites the earlier
                                        ' one.
                                        Case "_admin"
                                            With frmRconMax.txtServerGenAdmin
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "_email"
                                            With frmRconMax.txtServerGenEmail
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "_location"
                                            With frmRconMax.txtServergenLocation
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "_website"
                                            With frmRconMax.txtServerGenWebSite
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        Case "g_gametype"
                                            ' The game type box shows the value in upper case,
                                            ' whatever case the server sent.
                                            With frmRconMax.txtServerGenGameType
                                                .Text = UCase(sData)
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                            'check to force set lbGameTypes to match data value
                                            With frmRconMax.lbGameTypeGameType
                                                ' The list's items are read as strings. The loop
                                                ' selects the first item exactly equal to the
                                                ' upper-cased value and stops there. If no item
                                                ' matches, the list keeps its current text.
                                                For Each s As String In .Items
                                                    If s = UCase(sData) Then
                                                        .Text = s
                                                        Exit For
                                                    End If
                                                Next
                                            End With

                                        ' Name and version replies fill plain text boxes with the
                                        ' same write-and-paint pattern, and no further handling is
                                        ' done.
                                        Case "gamename"
                                            With frmRconMax.txtServerGenGameName
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "shortversion"
                                            With frmRconMax.txtServerGenShortVer
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        ' The client, ping and rate limits are shown as text.
                                        ' Nothing here checks that the values are numeric, so
                                        ' whatever the server sent is displayed.
                                        Case "sv_maxclients"
                                            With frmRconMax.txtServerGenMaxClients
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "sv_privateclients"
                                            With frmRconMax.txtServerGenPrivateClients
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "sv_minping"
                                            With frmRconMax.txtServerGenMinPing
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "sv_maxping"
                                            With frmRconMax.txtServerGenMaxPing
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "sv_maxrate"
                                            With frmRconMax.txtServerGenMaxRate
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' Two variable names feed the same map box. The raw name
                                        ' is written first, which also sets the colours. The text
                                        ' is then replaced with the result of Get_Map_Name for
                                        ' that same raw name.
                                        Case "map:", "mapname"
                                            With frmRconMax.txtServerGenMap
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                            ' Only the Get_Map_Name result stays visible in the
                                            ' box. The raw sData is still used as the search key
                                            ' for the list below.
                                            frmRconMax.txtServerGenMap.Text = frmRconMax.Get_Map_Name(sData)
                                            'check the map name to select right map from lbMaps
                                            Dim iX As Integer = 0
                                            Dim sMap As String = ""
                                            Dim bFound As Boolean = False
                                            ' The search selects each item in turn and reads
                                            ' SelectedItem, so the list's selection moves while
                                            ' the loop runs. An item matches when its text
                                            ' contains the raw name in parentheses; for example,
                                            ' raw "abc" matches "Some Map (abc)".
                                            For iX = 0 To frmRconMax.lbMaps.Items.Count - 1
                                                frmRconMax.lbMaps.SelectedIndex = iX
                                                sMap = frmRconMax.lbMaps.SelectedItem.ToString()
                                                If InStr(sMap, "(" & sData & ")") > 0 Then
                                                    frmRconMax.lbMaps.SelectedItem = iX
                                                    ' bFound records the hit, and Exit For leaves the
                                                    ' selection on the matching item. The fallback loop
                                                    ' runs only when the first walk finds nothing.
                                                    bFound = True
                                                    Exit For
                                                End If
                                            Next
                                            'if this server is using a custom map that we do not have in lbMaps try to set it as unknow map
                                            If Not bFound Then
                                                For iX = 0 To frmRconMax.lbMaps.Items.Count - 1
                                                    ' The fallback uses the same select-and-read walk.
                                                    ' If neither walk finds a match, the selection stays
                                                    ' on the last item of the list, because each walk
                                                    ' ends there.
                                                    frmRconMax.lbMaps.SelectedIndex = iX
                                                    sMap = frmRconMax.lbMaps.SelectedItem.ToString()
                                                    ' The fallback looks for the literal text "Unknown
                                                    ' Map", the list's own item.
                                                    If InStr(sMap, "Unknown Map") > 0 Then
                                                        frmRconMax.lbMaps.SelectedItem = iX
                                                        Exit For
                                                    End If
                                                Next
                                            End If

                                        ' The host name and both password values are written into
                                        ' their boxes like every other text setting.
                                        Case "sv_hostname"
                                            With frmRconMax.txtServerGenHostName
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "sv_privatepassword"
                                            With frmRconMax.txtServerGenPrivatePassword
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "g_password"
                                            With frmRconMax.txtServerGenServerPassword
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        Case "sv_kickbantime"
                                            ' Ban duration and reconnect limit are copied as text,
                                            ' without any conversion of units.
                                            With frmRconMax.txtServerGentTempBanDuration
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "sv_reconnectlimit"
                                            With frmRconMax.txtServerGenReConnectLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        Case "scr_game_spectatetype"
                                            ' The spectate setting picks one radio button by exact
                                            ' string value. Any other value, including an empty
                                            ' one, leaves the current choice unchanged. Example:
                                            ' "1" checks the team button.
                                            Select Case sData
                                                Case "0"
                                                    frmRconMax.rbServerGenSpectateOff.Checked = True
                                                Case "1"
                                                    frmRconMax.rbServerGenSpectateTeam.Checked = True
                                                Case "2"
                                                    frmRconMax.rbServerGenSpectateFree.Checked = True
                                            End Select
                                        Case "scr_team_fftype"
                                            ' Friendly fire maps the four values 0 to 3 onto four
                                            ' radio buttons. A value such as "4" checks none of
                                            ' them, and the previous choice stays.
                                            Select Case sData
                                                Case "0"
                                                    frmRconMax.rbServerGenFriendlyFireOff.Checked = True
                                                Case "1"
                                                    frmRconMax.rbServerGenFriendlyFireNormal.Checked = True
                                                Case "2"
                                                    frmRconMax.rbServerGenFriendlyFireReflective.Checked = True
                                                Case "3"
                                                    frmRconMax.rbServerGenFriendlyFileShared.Checked = True
                                            End Select

                                            'check boxes
                                        Case "g_allowvote"
                                            ' Check boxes share one rule: only the exact value "0"
                                            ' clears them. Any other text, even an empty value
                                            ' left after cleaning, ticks them.
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenAllowVote.Checked = False
                                            Else
                                                frmRconMax.chkServerGenAllowVote.Checked = True
                                            End If
                                        Case "scr_game_allowkillcam"
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenAllowKillCam.Checked = False
                                            Else
                                                frmRconMax.chkServerGenAllowKillCam.Checked = True
                                            End If
                                        Case "sv_voice"
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenVoice.Checked = False
                                            Else
                                                frmRconMax.chkServerGenVoice.Checked = True
                                            End If
                                        Case "sv_voicequality"
                                            ' Voice quality goes into a combo box through its Text
                                            ' property. After that, the DC field of the same name
                                            ' is set to False, as the rotation case does for its
                                            ' grid.
                                            With frmRconMax.cmbServerGenVoiceQuality
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                            DC.cmbServerGenVoiceQuality = False
                                        Case "sv_connecttimeout"
                                            With frmRconMax.txtServerGenConnectTimeOut
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "sv_timeout"
                                            With frmRconMax.txtServerGenTimeOut
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case "scr_teambalance"
                                            ' Team balance, anti-lag, PunkBuster, pure, anonymous
                                            ' and flood protection all use the same rule where
                                            ' only "0" unchecks.
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenTeamBalance.Checked = False
                                            Else
                                                frmRconMax.chkServerGenTeamBalance.Checked = True
                                            End If
                                        Case "g_antilag"
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenAntiLag.Checked = False
                                            Else
                                                frmRconMax.chkServerGenAntiLag.Checked = True
                                            End If
                                        Case "sv_punkbuster"
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenPunkBuster.Checked = False
                                            Else
                                                frmRconMax.chkServerGenPunkBuster.Checked = True
                                            End If
                                        Case "sv_pure"
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenPure.Checked = False
                                            Else
                                                frmRconMax.chkServerGenPure.Checked = True
                                            End If
                                        Case "sv_allowanonymous"
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenAllowAnonymous.Checked = False
                                            Else
                                                frmRconMax.chkServerGenAllowAnonymous.Checked = True
                                            End If
                                        Case "sv_floodprotect"
                                            If sData = "0" Then
                                                frmRconMax.chkServerGenFloodProtect.Checked = False
                                            Else
                                                frmRconMax.chkServerGenFloodProtect.Checked = True
                                            End If
                                        Case "protocol"
                                            ' The protocol value is shown as text only; no other
                                            ' code here reads it.
                                            With frmRconMax.txtServerGenProtocol
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' LCase of an all-lowercase literal leaves it as it is.
                                        ' Select Case compares whole strings, so
                                        ' "sv_maprotationcurrent" does not stop here and goes to
                                        ' the next case.
                                        Case LCase("sv_maprotation")
                                            ' The full rotation text is kept in
                                            ' sNextMapRotationFull, because the next case falls
                                            ' back to it when the current rotation is empty.
                                            sNextMapRotationFull = sData
                                            ' The grid is rebuilt from scratch on every reply, so
                                            ' no rows from an earlier rotation remain.
                                            frmRconMax.dgvMapsRotation.Rows.Clear()
                                            Dim sTmp As String = ""
                                            Dim vTemp() As Object
                                            Dim i As Integer = 0
                                            ' The split on "gametype" is case-sensitive
                                            ' (CompareMethod.Binary). Piece 0, the text before the
                                            ' first "gametype", is skipped by starting at 1, and
                                            ' each later piece gets the word put back. Example:
                                            ' "gametype war map a gametype dm map b" gives the
                                            ' rows "gametype war map a " and "gametype dm map b".
                                            vTemp = Split(sData, "gametype", , CompareMethod.Binary)
                                            For i = 1 To vTemp.Length - 1
                                                frmRconMax.dgvMapsRotation.Rows.Add("gametype" & vTemp(i))
                                                sTmp += "gametype" & vTemp(i) & vbCrLf
                                            Next
                                            ' The DC field for the grid is set to False once all
                                            ' rows are loaded, before the cells are painted.
                                            DC.dgvMapsRotation = False
                                            'clear the colour code
                                            For Each row As DataGridViewRow In frmRconMax.dgvMapsRotation.Rows
                                                frmRconMax.dgvMapsRotation.Item("cRotation", row.Index).Style.BackColor = MyColourDataCleanBG
                                                frmRconMax.dgvMapsRotation.Item("cRotation", row.Index).Style.ForeColor = MyColourDataCleanText
                                            Next
                                            ' Map_Rotation_Size is called only after the rows
                                            ' exist, so it works on the rebuilt grid.
                                            frmRconMax.Map_Rotation_Size()

                                        Case LCase("sv_maprotationcurrent")
                                            ' This case finds the next rotation entry and
                                            ' announces it to the server.
                                            sNextMapRotationCurrent = sData
                                            Dim i As Integer = 0
                                            Dim vTmp() As Object
                                            ' An empty current rotation falls back to the full
                                            ' rotation that the previous case stored, so the first
                                            ' entry of the full list is announced. This depends on
                                            ' the full rotation having been received earlier.
                                            If Not sNextMapRotationCurrent = "" Then vTmp = Split(sNextMapRotationCurrent, "gametype", , CompareMethod.Binary) Else vTmp = Split(sNextMapRotationFull, "gametype", , CompareMethod.Binary)
                                            ' At least one "gametype" must be present, and only
                                            ' piece 1, the first entry, is parsed. An entry of 10
                                            ' characters or fewer is ignored, and nothing is
                                            ' announced.
                                            If vTmp.Length > 1 Then
                                                If vTmp(1).ToString.Length > 10 Then
                                                    Dim vTmp2() As Object
                                                    ' Removing " map " leaves the entry as words
                                                    ' separated by spaces. Each piece starts with the
                                                    ' space that followed "gametype", so element 0 is
                                                    ' empty, element 1 is the game type and element 2 is
                                                    ' the map. Example: " war map abc " becomes " war
                                                    ' abc ", which splits to "", "war", "abc", "".
                                                    vTmp2 = Split(vTmp(1).ToString.Replace(" map ", " "), " ", , CompareMethod.Binary)
                                                    sNextMapGameType = vTmp2(1)
                                                    sNextMapMapName = vTmp2(2)
                                                    sNextMapGameType = UCase(sNextMapGameType)
                                                    ' In that example the type becomes WAR, and the map
                                                    ' name comes from Get_Map_Name("abc"), the same
                                                    ' lookup the map box uses.
                                                    sNextMapMapName = frmRconMax.Get_Map_Name(sNextMapMapName)
                                                    ' The announcement is sent back through
                                                    ' Socket_Send_Message as a say command, for example:
                                                    ' say NEXT MAP: <map name> (WAR).
                                                    Socket_Send_Message("say NEXT MAP: " & sNextMapMapName & " (" & sNextMapGameType & ")")
                                                End If
                                            End If

                                        ' Unban replies go to frmUnBanPlayer. The split above
                                        ' removed the first word, so a line starting with "No "
                                        ' arrives here with sData holding the rest.
                                        Case LCase("no")
                                            ' Left(sData, 20) takes exactly the length of "banned
                                            ' user has name", which is 20 characters. For that
                                            ' message the removed word No is put back in front.
                                            If Microsoft.VisualBasic.Left(sData, 20) = "banned user has name" Then
                                                frmUnBanPlayer.txtUnBanResult.Text = "No " & sData
                                            Else
                                                frmUnBanPlayer.txtUnBanResult.Text = sData
                                            End If
                                        ' The removed word is put back in front so the box shows
                                        ' the full reply.
                                        Case LCase("unbanned")
                                            frmUnBanPlayer.txtUnBanResult.Text = "UnBanned " & sData

                                        Case LCase("unbanuser")
                                            ' Both branches write sData as it is, so the box shows
                                            ' the reply without its first word.
                                            If sData = "" Then
                                                frmUnBanPlayer.txtUnBanResult.Text = sData
                                            Else
                                                frmUnBanPlayer.txtUnBanResult.Text = sData
                                            End If

                                        Case LCase("scr_tdm_numlives")
                                            ' From here on, the Cases fill the game-type tabs. The
                                            ' tdm block sets lives, battle chatter, respawn delay,
                                            ' round, score and time limits, and wave respawn
                                            ' delay, each with the write-and-paint pattern.
                                            With frmRconMax.txtGameTypeTdmNumberOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_tdm_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeTdmGlobalBattleChatterProbability
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_tdm_playerrespawndelay")
                                            With frmRconMax.txtGameTypeTdmPlayerRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_tdm_roundlimit")
                                            With frmRconMax.txtGameTypeTdmRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_tdm_roundlimit")
                                            With frmRconMax.txtGameTypeTdmRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_tdm_scorelimit")
                                            With frmRconMax.txtGameTypeTdmScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_tdm_timelimit")
                                            With frmRconMax.txtGameTypeTdmTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_tdm_waverespawndelay")
                                            With frmRconMax.txtGameTypeTdmWaveRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' The dm block mirrors the tdm block, one control for each
                                        ' of the same eight setting names.
                                        Case LCase("scr_dm_numlives")
                                            With frmRconMax.txtGameTypeDmNumberOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dm_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeDmGlobalBattleChatterProbability
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dm_playerrespawndelay")
                                            With frmRconMax.txtGameTypeDmPlayerRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dm_roundlimit")
                                            With frmRconMax.txtGameTypeDmRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dm_roundlimit")
                                            With frmRconMax.txtGameTypeDmRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dm_scorelimit")
                                            With frmRconMax.txtGameTypeDmScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dm_timelimit")
                                            With frmRconMax.txtGameTypeDmTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dm_waverespawndelay")
                                            With frmRconMax.txtGameTypeDmWaveRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' The dom block repeats the same shared set of settings
                                        ' for its own tab controls.
                                        Case LCase("scr_dom_numlives")
                                            With frmRconMax.txtGameTypeDomNumberOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dom_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeDomGlobalBattleChatterProbability
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dom_playerrespawndelay")
                                            With frmRconMax.txtGameTypeDomPlayerRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dom_roundlimit")
                                            With frmRconMax.txtGameTypeDomRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dom_roundlimit")
                                            With frmRconMax.txtGameTypeDomRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dom_scorelimit")
                                            With frmRconMax.txtGameTypeDomScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dom_timelimit")
                                            With frmRconMax.txtGameTypeDomTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_dom_waverespawndelay")
                                            With frmRconMax.txtGameTypeDomWaveRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' The koth block follows the same shared set, writing into
                                        ' the koth text boxes.
                                        Case LCase("scr_koth_numlives")
                                            With frmRconMax.txtGameTypeKothNumberOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_koth_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeKothGlobalBattleChatterProbability
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_koth_playerrespawndelay")
                                            With frmRconMax.txtGameTypeKothPlayerRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_koth_roundlimit")
                                            With frmRconMax.txtGameTypeKothRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_koth_roundlimit")
                                            With frmRconMax.txtGameTypeKothRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_koth_scorelimit")
                                            With frmRconMax.txtGameTypeKothScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_koth_timelimit")
                                            With frmRconMax.txtGameTypeKothTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_koth_waverespawndelay")
                                            With frmRconMax.txtGameTypeKothWaveRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' The sd block starts with the shared set; after it come
                                        ' round switch, multi bomb, plant time, bomb timer and
                                        ' defuse time.
                                        Case LCase("scr_sd_numlives")
                                            With frmRconMax.txtGameTypeSdNumberOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeSdGlobalBattleChatterProbability
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_playerrespawndelay")
                                            With frmRconMax.txtGameTypeSdPlayerRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_roundlimit")
                                            With frmRconMax.txtGameTypeSdRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_roundlimit")
                                            With frmRconMax.txtGameTypeSdRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_scorelimit")
                                            With frmRconMax.txtGameTypeSdScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_timelimit")
                                            With frmRconMax.txtGameTypeSdTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_waverespawndelay")
                                            With frmRconMax.txtGameTypeSdWaveRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_roundswitch")
                                            With frmRconMax.txtGameTypeSdRoundSwitch
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_multibomb")
                                            ' Multi bomb goes into a combo box through Text, like
                                            ' the other combo-box settings in these blocks.
                                            With frmRconMax.cmbGameTypeSdMultiBomb
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_planttime")
                                            With frmRconMax.txtGameTypeSdPlantTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_bombtimer")
                                            With frmRconMax.txtGameTypeSdBombTimer
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sd_defusetime")
                                            With frmRconMax.txtGameTypeSdDefuseTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' The ctf block holds the shared set plus round switch,
                                        ' enemy carrier visibility, flag respawn, idle flag return
                                        ' and touch return.
                                        Case LCase("scr_ctf_numlives")
                                            With frmRconMax.txtGameTypeCtfNumberOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeCtfGlobalBattleChatterProbability
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_playerrespawndelay")
                                            With frmRconMax.txtGameTypeCtfPlayerRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_roundlimit")
                                            With frmRconMax.txtGameTypeCtfRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_roundlimit")
                                            With frmRconMax.txtGameTypeCtfRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_scorelimit")
                                            With frmRconMax.txtGameTypeCtfScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_timelimit")
                                            With frmRconMax.txtGameTypeCtfTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_waverespawndelay")
                                            With frmRconMax.txtGameTypeCtfWaveRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_roundswitch")
                                            With frmRconMax.txtGameTypeCtfRoundSwitch
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_enemycarriervisible")
                                            ' Enemy carrier visibility is written to a combo box,
                                            ' while the other ctf values go to text boxes.
                                            With frmRconMax.cmbGameTypeCtfEnemyCarrier
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_flagrespawntime")
                                            With frmRconMax.txtGameTypeCtfFlagRespawnTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_idleflagreturntime")
                                            With frmRconMax.txtGameTypeCtfIdleFlagReturnTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_ctf_touchreturn")
                                            With frmRconMax.txtGameTypeCtfTouchReturn
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' The sab block holds the shared set plus round switch,
                                        ' hot potato, plant time, bomb timer and defuse time.
                                        Case LCase("scr_sab_numlives")
                                            With frmRconMax.txtGameTypeSabNumberOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeSabGlobalBattleChatterProbability
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_playerrespawndelay")
                                            With frmRconMax.txtGameTypeSabPlayerRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_roundlimit")
                                            With frmRconMax.txtGameTypeSabRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_roundlimit")
                                            With frmRconMax.txtGameTypeSabRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_scorelimit")
                                            With frmRconMax.txtGameTypeSabScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_timelimit")
                                            With frmRconMax.txtGameTypeSabTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_waverespawndelay")
                                            With frmRconMax.txtGameTypeSabWaveRespawnDelay
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_roundswitch")
                                            With frmRconMax.txtGameTypeSabRoundSwitch
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_hotpotato")
                                            ' Hot potato is written to a combo box through its
                                            ' Text property.
                                            With frmRconMax.cmbGameTypeSabHotPotato
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_planttime")
                                            With frmRconMax.txtGameTypeSabPlantTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_bombtimer")
                                            With frmRconMax.txtGameTypeSabBombTimer
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_sab_defusetime")
                                            With frmRconMax.txtGameTypeSabDefuseTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' The twar block has no respawn-delay entries. Its boxes
                                        ' for lives and battle chatter use shorter control names
                                        ' than the other blocks.
                                        Case LCase("scr_twar_numlives")
                                            With frmRconMax.txtGameTypeTwarNoOfLives
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_twar_globalbattlechatterprobability")
                                            With frmRconMax.txtGameTypeTwarBattleChatter
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_twar_roundlimit")
                                            With frmRconMax.txtGameTypeTwarRoundLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_twar_scorelimit")
                                            With frmRconMax.txtGameTypeTwarScoreLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_twar_timelimit")
                                            With frmRconMax.txtGameTypeTwarTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("scr_twar_roundswitch")
                                            With frmRconMax.txtGameTypeTwarRoundSwitch
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        ' From here the names carry capitals, so LCase turns each
                                        ' into the lowercase form that sVariable has. Written
                                        ' without LCase, these Cases would never match.
                                        Case LCase("twar_captureTime")
                                            With frmRconMax.txtGameTypeTwarCaptureTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_captureAccelBonus")
                                            With frmRconMax.txtGameTypeTwarCaptureAccelBonus
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_captureAccelLimit")
                                            With frmRconMax.txtGameTypeTwarCaptureAccelLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_finalFightFlagRespawnPenalty")
                                            With frmRconMax.txtGameTypeTwarFinalFlightFlagRespawnPenalty
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_finalFightTimeLimit")
                                            With frmRconMax.txtGameTypeTwarFinalFlightTimeLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumArtillery")
                                            With frmRconMax.txtGameTypeTwarMartillery
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumBlitzkriegTime")
                                            With frmRconMax.txtGameTypeTwarMblitzriegTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumDogs")
                                            With frmRconMax.txtGameTypeTwarMdogs
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumEnabled")
                                            ' Momentum enabled, like show enemy count below, is
                                            ' written to a combo box; the other twar values go to
                                            ' text boxes.
                                            With frmRconMax.cmbGameTypeTwarMenabled
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumFlagCap")
                                            With frmRconMax.txtGameTypeTwarMflagCap
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumKamikaze")
                                            With frmRconMax.txtGameTypeTwarMkamikaze
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumKillPlayer")
                                            With frmRconMax.txtGameTypeTwarMkillPlayer
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumMax")
                                            With frmRconMax.txtGameTypeTwarMmax
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumMaxMultiplier")
                                            With frmRconMax.txtGameTypeTwarMmaxMultiplier
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumMultiplierBonus")
                                            With frmRconMax.txtGameTypeTwarMmultiplierBonus
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumMultiplierBonusLimit")
                                            With frmRconMax.txtGameTypeTwarMmultiplierBonusLimit
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_momentumRadar")
                                            With frmRconMax.txtGameTypeTwarMradar
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_neutralFlagLockTime")
                                            With frmRconMax.txtGameTypeTwarNeutralFlagLockTime
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_secondaryInfluencerBonus")
                                            With frmRconMax.txtGameTypeTwarSecondaryInfluencerBonus
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_showEnemyCount")
                                            With frmRconMax.cmbGameTypeTwarShowEnemyCount
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With
                                        Case LCase("twar_spawnPointFacingAngle")
                                            With frmRconMax.txtGameTypeTwarSpawnPointFacingAngle
                                                .Text = sData
                                                .BackColor = MyColourDataCleanBG
                                                .ForeColor = MyColourDataCleanText
                                            End With

                                        ' A line whose first word is g_rconmax arms a fresh player
                                        ' capture. bPlayerFirstNewRow makes the next stored row
                                        ' reuse slot 0, and bPlayerDataFound stays False until the
                                        ' num header arrives, so lines in between are parsed as
                                        ' settings.
                                        Case "g_rconmax"
                                            'start receiving the RconMax data block
                                            bPlayerDataReadyToProcess = True
                                            bPlayerDataFound = False
                                            bPlayerFirstNewRow = True

                                        ' A line whose first word is num resets RawPlayerArray to
                                        ' a single empty slot and turns capture on. Each following
                                        ' line without g_rconmax then goes to the player code. The
                                        ' num line itself is not stored.
                                        Case "num"
                                            'start clean set of data block
                                            ReDim RawPlayerArray(0)
                                            bPlayerDataFound = True

                                    End Select
                                    ' Every settings line ends here. Without this Continue For,
                                    ' execution would run on into the player-row code after the
                                    ' label.
                                    Continue For
Process_Player_Data:
                                    ' Rows starting with "---" are not stored, nor are rows
                                    ' starting with score or blank rows.
                                    If Microsoft.VisualBasic.Left(sData, 3) = "---" Then
                                    ElseIf Microsoft.VisualBasic.Left(sData, 5) = "score" Then
                                        'skip this line, it is not data
                                    ElseIf Trim(sData) = "" Then
                                        'skip this line, it is not data
                                    Else

                                        ' The first row after a g_rconmax line takes slot 0, which
                                        ' the num case already created, so the array is not grown.
                                        ' Each later row grows the array by one while keeping its
                                        ' contents. Example: three rows fill slots 0, 1 and 2,
                                        ' giving an upper bound of 2.
                                        If bPlayerFirstNewRow Then
                                            bPlayerFirstNewRow = False
                                        Else
                                            ReDim Preserve RawPlayerArray(RawPlayerArray.GetUpperBound(0) + 1)
                                        End If
                                        ' The row is stored as received, neither trimmed nor
                                        ' split, and always in the current last slot.
                                        RawPlayerArray(RawPlayerArray.GetUpperBound(0)) = sData
                                    End If
                                End If
                        End Select
                End Select
            End If
        Next
    End Sub

End Module
