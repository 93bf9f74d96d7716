' Handles the map rotation and player data controls of frmRconMax, turning button clicks into text
' commands sent through Socket_Send_Message. Rotation entries are rows of the form "gametype X map
' Y" in dgvMapsRotation; they are typed by hand, added from lbMaps one at a time or all at once,
' reordered, or generated by a random lucky dip. Every path that changes the grid restyles the
' cRotation cells, and most then call Map_Rotation_Size, which recomputes the remaining command
' budget and raises DC.dgvMapsRotation. The send handler only acts while that flag is true, so a
' rotation has to be built or edited before it can be pushed to the server. Player data is
' requested with a short chain of commands, then handed to ProcessPlayerData by a polling timer
' once bPlayerDataReadyToProcess turns true.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Map Rotation"

    Private Sub cmdMapsCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsCustom.Click

        Map_List("custom")

    End Sub

    Private Sub cmdMapsBoth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsBoth.Click

        Map_List("both")

    End Sub

    ''' <summary>
    ''' Finds the first lbMaps entry containing sMapName and returns the text before its first
    ''' hyphen, trimmed. For example, an entry "Crash - (mp_crash)" searched with "mp_crash" has its
    ''' hyphen at position 7, so Substring(0, 6) gives "Crash ", which is trimmed to "Crash". When
    ''' nothing matches, the name passed in is returned unchanged.
    ''' </summary>
    Public Function Get_Map_Name(ByVal sMapName As String)

        Dim sTmpMapName As String = ""

        For Each mapItem As String In lbMaps.Items

            If InStr(mapItem, sMapName) > 0 Then
                ' InStr is 1-based, so subtracting one gives the number of characters in front of
                ' the hyphen.
                sTmpMapName = mapItem.Substring(0, InStr(mapItem, "-") - 1).Trim
                Exit For
            End If

        Next

        If sTmpMapName = "" Then sTmpMapName = sMapName

        Return sTmpMapName

    End Function

    Private Sub cmdMapsGetMapName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsGetMapName.Click

        Socket_Send_Message("mapname")

    End Sub

    Private Sub cmdMapsNextMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsNextMap.Click

        ' DelayMe sits between the rotate and the name query, so the query is not sent immediately
        ' after the rotation command.
        Socket_Send_Message("map_rotate")
        DelayMe()
        Socket_Send_Message("mapname")

    End Sub

    Private Sub cmdMapsRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsRestart.Click
        Socket_Send_Message("map_restart")

    End Sub

    Private Sub cmdMapsFastRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsFastRestart.Click
        Socket_Send_Message("fast_restart")

    End Sub

    Private Sub cmdMapsLoadMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsLoadMap.Click
        Dim sMapName As String = ""
        Dim iPos As Integer = 0
        Dim myTmpString As String = ""

        sMapName = lbMaps.Text

        If sMapName = "" Then
            MsgBox("Please select a map.", MsgBoxStyle.Information, sAppName)
            Exit Sub
        End If

        ' Map codes are cut from entries shaped like "Crash (mp_crash)". Here "(" is at position
        ' 7, so iPos is 8. Dropping the last character gives "Crash (mp_crash", and Mid from 8
        ' yields "mp_crash". If there is no "(", iPos becomes 1 and only the last character is
        ' removed.
        iPos = InStr(sMapName, "(") + 1

        sMapName = Strings.Left(sMapName, sMapName.Length - 1)

        sMapName = Mid(sMapName, iPos)

        ' Entries whose extracted code is "xx" cannot be loaded, so nothing is sent for them.
        If sMapName = "xx" Then
            Exit Sub
        End If

        myTmpString = Socket_Send_Message("map " & sMapName)

    End Sub

    Private Sub cmdMapsRotationClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsRotationClear.Click

        ' clear list
        dgvMapsRotation.Rows.Clear()

        ' Clearing the flag stops cmdMapsRotationSend from sending. It only becomes true again
        ' when Map_Rotation_Size finds at least one row, or when a row is moved.
        DC.dgvMapsRotation = False

        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows

            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText

        Next

        Map_Rotation_Size()

    End Sub

    Private Sub dgvMapsRotation_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMapsRotation.CellContentClick

    End Sub

    ''' <summary>
    ''' After any cell edit, all rotation cells are restyled with the clean colours and the size
    ''' budget is recalculated, which also marks the rotation as ready to send.
    ''' </summary>
    Private Sub dgvMapsRotation_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMapsRotation.CellEndEdit

        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows

            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText

        Next

        Map_Rotation_Size()

    End Sub

    ''' <summary>
    ''' Estimates how many characters are left for the rotation command. It assumes a 1024-character
    ''' limit, 32 characters of overhead plus the rcon password, and the space-joined rows plus one.
    ''' For example, an 8-character password and rows of 24 and 25 characters give 32+8+50+1 = 91,
    ''' so 933 is shown. The box turns red when the result is negative and green otherwise.
    ''' </summary>
    Public Sub Map_Rotation_Size()

        Dim maxlength As Integer
        Dim rotationcmd As String = ""
        Dim rPwd As Integer

        'max length 1024
        maxlength = 32

        maxlength = maxlength + sCurrentServerRconPassword.Length
        rPwd = 0
        ' The last grid row is always left out; only rows with an index below Count - 1 and a
        ' non-empty value are joined.
        rPwd = dgvMapsRotation.Rows.Count - 1

        txtMapsRotationLength.Text = 0

        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows

            If mapItem.Index < rPwd AndAlso dgvMapsRotation.Item(0, mapItem.Index).Value IsNot Nothing Then
                rotationcmd = rotationcmd & dgvMapsRotation.Item(0, mapItem.Index).Value.ToString.Trim & " "
            End If

        Next

        ' rPwd > 0 means at least one row sits before the last one. Only then is the budget
        ' computed and DC.dgvMapsRotation raised; otherwise 0 is shown and the flag is left as it
        ' was.
        If rPwd > 0 Then
            rotationcmd = rotationcmd.Trim
            maxlength = maxlength + rotationcmd.Trim.Length + 1
            DC.dgvMapsRotation = True
            txtMapsRotationLength.Text = 1024 - maxlength
        Else
            txtMapsRotationLength.Text = 0
        End If

        ' The Text is converted implicitly for the numeric comparison.
        If txtMapsRotationLength.Text < 0 Then
            txtMapsRotationLength.BackColor = Drawing.Color.Red
        Else
            txtMapsRotationLength.BackColor = Drawing.Color.Green
        End If


    End Sub

    Private Sub cmdMapsRotationGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsRotationGet.Click
        Socket_Send_Message("sv_maprotation")

    End Sub

    Private Sub cmdMapsRotationSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsRotationSend.Click

        Dim rotationcmd As String = ""
        Dim rPwd As Integer = 0

        ' Nothing happens unless Map_Rotation_Size, a move or a lucky dip has raised the flag
        ' since the last clear.
        If DC.dgvMapsRotation Then

            ' The rotation string is built the same way as in Map_Rotation_Size, so the length
            ' shown there matches what is sent, apart from the surrounding quotes.
            rPwd = dgvMapsRotation.Rows.Count - 1

            txtMapsRotationLength.Text = 0

            For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows

                If mapItem.Index < rPwd AndAlso dgvMapsRotation.Item(0, mapItem.Index).Value IsNot Nothing Then
                    rotationcmd = rotationcmd & dgvMapsRotation.Item(0, mapItem.Index).Value.ToString.Trim & " "
                End If

            Next

            rotationcmd = rotationcmd.Trim

            ' Joined rotations shorter than 20 characters are rejected before anything is sent.
            If rotationcmd.Length < 20 Then
                'error, short string.
                MsgBox("This map rotation is to short." & vbNewLine & rotationcmd, MsgBoxStyle.Exclamation, sAppName)
                Exit Sub
            End If

            'sets the map rotation list

            Socket_Send_Message("sv_maprotation "" " & rotationcmd & " """)


            ' The order is fixed: set the rotation list, then send sv_maprotationcurrent, then
            ' map_rotate. The map_rotate command restarts play on the next map.
            Socket_Send_Message("sv_maprotationcurrent """)


            ' this code segment will refresh the current map. results in map restart
            Socket_Send_Message("map_rotate")


            'set to clean
            For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows

                dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
                dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText

            Next

        End If
    End Sub

    Private Sub cmdMapRotationUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRotationUp.Click

        ' make sure a row is selected
        If dgvMapsRotation.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' make sure there is more than 1 row to be moved
        If dgvMapsRotation.Rows.Count < 2 Then
            Exit Sub
        End If

        ' temp storages
        Dim row As Integer = dgvMapsRotation.CurrentRow.Index
        ' Moving up copies the value into a new row above the current one. The original is pushed
        ' down one place, so it is removed at row + 1. For example, with row 3 the copy is
        ' inserted at 2, the original shifts to 4, and 4 is removed; focus moves to 2.
        Dim rStr As String = ""

        ' is it the first row (index = 0) or an empty row - ignore this move
        If row < 1 OrElse dgvMapsRotation.Item(0, row).Value Is Nothing Then
            Exit Sub
        End If

        ' copy the current string
        rStr = dgvMapsRotation.Item(0, row).Value.ToString

        ' paste the current string and delete the old one
        dgvMapsRotation.Rows.Insert(row - 1, rStr)

        ' remove the original
        dgvMapsRotation.Rows.RemoveAt(row + 1)

        'set new focus point
        dgvMapsRotation.CurrentCell = dgvMapsRotation.Rows(row - 1).Cells(0)

        ' need to send updated data to server
        DC.dgvMapsRotation = True

        ' Moving rows bypasses Map_Rotation_Size, so the flag is set directly above and only the
        ' colours are reset here.
        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText
        Next

    End Sub

    Private Sub cmdMapRotationDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRotationDown.Click

        ' make sure a row is selected
        If dgvMapsRotation.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' make sure there is more than 1 row to be moved
        If dgvMapsRotation.Rows.Count < 2 Then
            Exit Sub
        End If

        ' temp storages
        Dim row As Integer = dgvMapsRotation.CurrentRow.Index
        Dim rStr As String = ""

        ' is it the last row (index = count-2) or the empty row below it - ignore this move
        If row >= dgvMapsRotation.Rows.Count - 2 Then
            Exit Sub
        End If

        ' copy the current string
        rStr = dgvMapsRotation.Item(0, row).Value.ToString

        ' paste the current string and delete the old one
        If row + 1 = dgvMapsRotation.Rows.Count - 1 Then
            dgvMapsRotation.Rows.Add(rStr)
            dgvMapsRotation.Rows.RemoveAt(row)
            dgvMapsRotation.CurrentCell = dgvMapsRotation.Rows(row + 1).Cells(0)

        Else
            ' The copy is inserted after the next row, and then the original is removed. For
            ' example, with five rows and row 1, the copy goes to 3; removing 1 shifts it to 2,
            ' which becomes the focused cell.
            dgvMapsRotation.Rows.Insert(row + 2, rStr)
            dgvMapsRotation.Rows.RemoveAt(row)
            dgvMapsRotation.CurrentCell = dgvMapsRotation.Rows(row + 1).Cells(0)
        End If

        ' need to send updated data to server
        DC.dgvMapsRotation = True

        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText
        Next

    End Sub

    Private Sub cmdMapsLuckDip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsLuckDip.Click

        ' set all map rotation parameters based on user input
        ' that is, set how many maps in the rotation and what type of execution to be used.

        Dim selSab As Boolean = chkMapsLuckyDipSabotage.Checked
        Dim selDom As Boolean = chkMapsLuckyDipDomination.Checked
        Dim selHQ As Boolean = chkMapsLuckyDipHeadQuaters.Checked
        Dim selSnD As Boolean = chkMapsLuckyDipSearchAndDestroy.Checked
        Dim selFFA As Boolean = chkMapsLuckyDipFreeForAll.Checked
        Dim selWar As Boolean = chkMapsLuckDipWar.Checked
        Dim iGameType As Integer = 0
        Dim iMap As Integer = 0
        Dim iMapCount As Integer = 0
        ' created a selective pool to rotate maps from. rotate inside this pool to build rotation !
        Dim iMapsPoolCount As Integer = 0
        Dim sGameType As String = "sab"
        Dim iMapNumber As Integer = 0
        Dim iRowsCount As Integer = 0
        Dim iPosition As Integer = 0

        Dim sMapName As String = ""

        Dim sLastMap1 As String = ""
        Dim sLastMapT1 As String = ""
        Dim sLastMap2 As String = ""
        Dim sLastMapT2 As String = ""

        ' set count of selected game types
        iMapsPoolCount = 0
        ' The number of selected types decides which repeat rules apply further down.
        If selSab Then iMapsPoolCount = iMapsPoolCount + 1
        If selDom Then iMapsPoolCount = iMapsPoolCount + 1
        If selHQ Then iMapsPoolCount = iMapsPoolCount + 1
        If selSnD Then iMapsPoolCount = iMapsPoolCount + 1
        If selFFA Then iMapsPoolCount = iMapsPoolCount + 1
        If selWar Then iMapsPoolCount = iMapsPoolCount + 1

        ' check to see at least one game type is selected.
        If chkMapsLuckDipWar.Checked = False And chkMapsLuckyDipDomination.Checked = False And
            chkMapsLuckyDipFreeForAll.Checked = False And chkMapsLuckyDipHeadQuaters.Checked = False And
             chkMapsLuckyDipSabotage.Checked = False And chkMapsLuckyDipSearchAndDestroy.Checked = False Then

            MsgBox("You need to select at lease 1 game type.", MsgBoxStyle.Information, sAppName)
            Exit Sub
        End If

        ' the repeat rule needs at least three different usable maps to choose from
        Dim aUsableMaps As New List(Of String)
        For Each listItem As Object In lbMaps.Items
            Dim sItem As String = CStr(listItem)
            sItem = Mid(Strings.Left(sItem, sItem.Length - 1), InStr(sItem, "(") + 1)
            If sItem <> "xx" AndAlso Not aUsableMaps.Contains(sItem) Then aUsableMaps.Add(sItem)
        Next
        If aUsableMaps.Count < 3 Then
            MsgBox("There are not enough maps in the list for a lucky dip.", MsgBoxStyle.Information, sAppName)
            Exit Sub
        End If

        'clear map rotation
        dgvMapsRotation.Rows.Clear()

        iMapCount = 0


        ' work out how many maps are available
        iMapCount = lbMaps.Items.Count 'cleaned maps

        ' The rotation length is 10, 20 or 30 entries; if neither of the first two radio buttons
        ' is checked, the length is 30.
        If rbMapsLuckyDip10.Checked Then
            iMapNumber = 10
        ElseIf rbMapsLuckyDip20.Checked Then
            iMapNumber = 20
        Else
            iMapNumber = 30
        End If


        ' random select a map, if previoulsy not selected, then place in rotation
        For iRowsCount = 1 To iMapNumber

            While True
                ' Int(6 * Rnd() + 1) gives a whole number from 1 to 6, and iMap gives 1 to
                ' iMapCount. Draws that land on an unchecked game type are discarded and retried.
                iGameType = CInt(Int((6 * Rnd()) + 1))
                iMap = CInt(Int((iMapCount * Rnd()) + 1))

                Select Case iGameType
                    Case 1
                        If selSab = False Then Continue While
                        sGameType = "sab"

                    Case 2
                        If selDom = False Then Continue While
                        sGameType = "dom"

                    Case 3
                        If selHQ = False Then Continue While
                        sGameType = "koth"

                    Case 4
                        If selSnD = False Then Continue While
                        sGameType = "sd"

                    Case 5
                        If selFFA = False Then Continue While
                        sGameType = "dm"

                    Case 6
                        If selWar = False Then Continue While
                        sGameType = "war"

                End Select

                ' game type selected

                lbMaps.SelectedIndex = (iMap - 1)
                sMapName = CStr(lbMaps.SelectedItem)

                iPosition = InStr(sMapName, "(") + 1

                sMapName = Strings.Left(sMapName, sMapName.Length - 1)

                sMapName = Mid(sMapName, iPosition)

                If sMapName = "xx" Then
                    Continue While
                End If

                'if the map is a cod clone then we need to block it from being selected for at least 2 games.

                Select Case iMapsPoolCount
                    Case 1
                        If (sLastMap1 = sMapName) Or (sLastMap2 = sMapName) Then Continue While

                    Case 2
                        If (sLastMap1 = sMapName) Or (sLastMap2 = sMapName) Or (sLastMapT1 = sGameType) Then Continue While

                    Case Else
                        If (sLastMap1 = sMapName) Or (sLastMap2 = sMapName) Or (sLastMapT1 = sGameType) Or (sLastMapT2 = sGameType) Then Continue While

                End Select

                Exit While

            End While

            ' if we got here, then we got random game mode and map.
            sLastMap2 = sLastMap1
            sLastMapT2 = sLastMapT1
            sLastMap1 = sMapName
            sLastMapT1 = sGameType

            ' Each row uses the same "gametype X map Y" form as the manual add buttons, and that
            ' row text is what Map_Rotation_Size and the send handler join together.
            dgvMapsRotation.Rows.Add("gametype " & sGameType & " map " & sMapName)


        Next

        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText
        Next


        Map_Rotation_Size()

    End Sub

    Private Sub cmdMapsRotationAddMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsRotationAddMap.Click

        Dim sMapName As String = ""
        Dim sMapType As String = ""
        Dim iPos As Integer = 0
        Dim irows As Integer = 0

        sMapName = lbMaps.Text

        If sMapName = "" Then
            MsgBox("Please select the map that is to be added to the rotation", MsgBoxStyle.Information, sAppName)
            Exit Sub
        End If

        iPos = InStr(sMapName, "(") + 1

        sMapName = Strings.Left(sMapName, sMapName.Length - 1)

        sMapName = Mid(sMapName, iPos)

        ' The game type applied is the lowercased item chosen in lstMapsGameType.
        sMapType = LCase(lstMapsGameType.SelectedItem.ToString)

        If sMapName = "xx" Then
            Exit Sub
        End If


        ' With no current row the entry is appended. If the current row is not the last, the entry
        ' goes directly below it. Otherwise it is appended at the end. irows records which row to
        ' focus afterwards.
        If dgvMapsRotation.CurrentRow Is Nothing Then
            dgvMapsRotation.Rows.Add("gametype " & sMapType & " map " & sMapName)
            irows = dgvMapsRotation.CurrentRow.Index

        ElseIf dgvMapsRotation.CurrentRow.Index < dgvMapsRotation.Rows.Count - 1 Then
            dgvMapsRotation.Rows.Insert(dgvMapsRotation.CurrentRow.Index + 1, "gametype " & sMapType & " map " & sMapName)
            irows = dgvMapsRotation.CurrentRow.Index + 1
        Else
            dgvMapsRotation.Rows.Add("gametype " & sMapType & " map " & sMapName)
            irows = dgvMapsRotation.CurrentRow.Index

        End If

        'set new focus point
        dgvMapsRotation.CurrentCell = dgvMapsRotation.Rows(irows).Cells(0)

        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows

            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText

        Next

        Map_Rotation_Size()


    End Sub

    ''' <summary>
    ''' Adds every lbMaps entry except "xx" codes to the end of the rotation, all with the single
    ''' game type selected in lstMapsGameType.
    ''' </summary>
    Private Sub cmdMapsRotationAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsRotationAddAll.Click

        Dim sMapName As String = ""
        Dim sMapType As String = ""
        Dim iPos As Integer = 0
        Dim iCount As Integer = 0

        sMapType = LCase(lstMapsGameType.SelectedItem.ToString)

        iPos = 0
        iCount = 0

        For iCount = 0 To lbMaps.Items.Count - 1
            ' Each entry is selected in turn so that lbMaps.Text returns that entry's text. This
            ' leaves the last entry selected afterwards.
            lbMaps.SelectedIndex = iCount
            sMapName = lbMaps.Text
            iPos = InStr(sMapName, "(") + 1

            sMapName = Strings.Left(sMapName, sMapName.Length - 1)

            sMapName = Mid(sMapName, iPos)

            If sMapName = "xx" Then
                Continue For
            End If

            dgvMapsRotation.Rows.Add("gametype " & sMapType & " map " & sMapName)

        Next

        For Each mapItem As DataGridViewRow In dgvMapsRotation.Rows
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.BackColor = MyColourDataCleanBG
            dgvMapsRotation.Item("cRotation", mapItem.Index).Style.ForeColor = MyColourDataCleanText
        Next

        Map_Rotation_Size()

    End Sub

    Private Sub chkMapsAnnounceNextMap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMapsAnnounceNextMap.CheckedChanged

    End Sub

    ''' <summary>
    ''' The Click event is used rather than CheckedChanged, so the value is stored only on user
    ''' clicks.
    ''' </summary>
    Private Sub chkMapsAnnounceNextMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMapsAnnounceNextMap.Click
        bNextMapAnnounce = chkMapsAnnounceNextMap.Checked
        My.Settings.bAnnounceMap = bNextMapAnnounce

    End Sub

    Private Sub cmbNextMapAnnounceFreq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNextMapAnnounceFreq.SelectedIndexChanged
        ' do we announce the next map, and how often? This combo selects the frequency of announcements
        iNextMapAnnounceFreq = cmbNextMapAnnounceFreq.Text
        My.Settings.iAnnounceMapInterval = iNextMapAnnounceFreq

    End Sub

#End Region '----------------------------------------------------------


#Region "Player Data"

    ''' <summary>
    ''' Sends status and, only if that call returns "OK", follows with g_rconmax and sv_maxclients
    ''' and starts tmrPlayerData. The progress bar has three steps, one per command, and is reset to
    ''' full green at the end whatever the outcome.
    ''' </summary>
    Private Sub cmdPlayersGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayersGet.Click

        Dim sTemp As String = ""

        Cursor = Cursors.WaitCursor

        sslProgress.ForeColor = Drawing.Color.Red
        sslProgress.Value = 0
        sslProgress.Minimum = 0
        sslProgress.Maximum = 3


        sslProgress.Value += 1

        sTemp = Socket_Send_Message("status")

        If sTemp <> "OK" Then

        Else

            sslProgress.Value += 1
            Socket_Send_Message("g_rconmax")

            sslProgress.Value += 1
            Socket_Send_Message("sv_maxclients")

            tmrPlayerData.Enabled = True

        End If

        Cursor = Cursors.Default
        sslProgress.Value = 0
        sslProgress.ForeColor = Drawing.Color.LawnGreen
        sslProgress.Value = sslProgress.Maximum

    End Sub

    ''' <summary>
    ''' Polls until bPlayerDataReadyToProcess is true, then runs ProcessPlayerData once. It clears
    ''' the flag and stops itself, so a later cmdPlayersGet click is needed to start the next cycle.
    ''' </summary>
    Private Sub tmrPlayerData_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPlayerData.Tick

        If bPlayerDataReadyToProcess = True Then
            Call ProcessPlayerData()
            bPlayerDataReadyToProcess = False

            tmrPlayerData.Enabled = False

        End If

    End Sub

#End Region '--------------------------------------------------------------------


End Class
