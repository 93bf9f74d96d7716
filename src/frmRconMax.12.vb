' Shows and manages the server's player list. ProcessPlayerData splits each raw status line from
' RawPlayerArray into number, score, ping, GUID and name, loads them into a new DataTable and
' binds it to dgvPlayers. The grid columns it creates are what the other handlers depend on: kick,
' ban, message and save read cells by position, and Show_Hide_Player_Columns finds columns by
' name, so ProcessPlayerData must have run first. Checkbox and menu handlers copy their state into
' form fields and My.Settings. tmrPlayerUpdate sends status queries on a fixed interval. The
' remaining handlers fill quick messages, send PunkBuster commands, pick colours and keep LCM
' settings.
Imports System.IO

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a fresh table on every call from index 0 of RawPlayerArray. It cuts each line at
    ''' spaces from left to right. For the line "3 12 50 abcd Bob^7 0" it gives number 3, score 12,
    ''' ping 50 and GUID abcd, and then name Bob, the text before the last "^7". The whole trimmed
    ''' line is kept as Full Data.
    ''' </summary>
    Public Sub ProcessPlayerData()
        ' Any runtime error jumps to catchError and shows a message box. If that happens before
        ' the DataSource assignment, the grid keeps its previous rows.
        On Error GoTo catchError

        Dim PlayerDataTable As New DataTable
        Dim idColumn, c0, c1, c2, c3, c4, c5 As DataColumn
        Dim t0, t1 As Type
        ' Num, Score and Ping are Int64 columns, so Rows.Add converts their string values. This is
        ' why the parser replaces non-numeric text in those three fields with a number.
        t0 = Type.GetType("System.Int64")
        t1 = Type.GetType("System.String")

        'Create Table
        idColumn = New DataColumn("Num", t0)
        c0 = New DataColumn("Players Name", t1)
        c1 = New DataColumn("Score", t0)
        c2 = New DataColumn("Ping", t0)
        c3 = New DataColumn("GUID", t1)
        c4 = New DataColumn("Full Data", t1)
        ' Read-only columns stop any edit of the values after a row is added, so the bound grid
        ' cannot change parsed data.
        idColumn.ReadOnly = True
        c0.ReadOnly = True
        c1.ReadOnly = True
        c2.ReadOnly = True
        c3.ReadOnly = True
        c4.ReadOnly = True
        ' Column order matters: Player_Get_Player_Number reads Cells(0) and Cells(1),
        ' cmdPlayerSave reads Cells(5) for the raw line, and Show_Hide_Player_Columns looks up
        ' "GUID" and "Full Data" by name.
        PlayerDataTable.Columns.Add(idColumn)
        PlayerDataTable.Columns.Add(c0)
        PlayerDataTable.Columns.Add(c1)
        PlayerDataTable.Columns.Add(c2)
        PlayerDataTable.Columns.Add(c3)
        PlayerDataTable.Columns.Add(c4)

        Dim sPlayerAll, sPlayerNumber, sPlayerScore, sPlayerPing, sPlayerGUID, sPlayerName, sPlayerFullDataRow As String

        Dim iUpperBound As Int32 = 0
        'GetUpperBound returns the highest index in an array: for an array defined as Dim MyArray(4) As Long,
        'MyArray.GetUpperBound(0) = 4, so the array holds 1 more element than that as MyArray's first element is 0
        Dim i As Int32 = 0
        Dim iPos As Int32 = 0
        Dim iCount As Int32 = 0
        Dim sTempRawPlayerData As String = ""
        sPlayerNumber = ""
        sPlayerScore = ""
        sPlayerPing = ""
        sPlayerGUID = ""
        sPlayerName = ""
        sPlayerFullDataRow = ""
        Dim sItems(5) As String
        iPos = 0
        Dim sTempLineCheck As String = ""

        'Populate Rows
        iUpperBound = 0
        ' If the array was never filled, ReDim gives it one Nothing element. Trim returns "" for
        ' that element, so the loop exits at once and an empty table is bound.
        If RawPlayerArray Is Nothing Then
            ReDim RawPlayerArray(0)
        End If

        iUpperBound = RawPlayerArray.GetUpperBound(0)
        Dim row As DataGridViewRow
        If InStr(gbPlayers.Text, "(") > 0 Then
            gbPlayers.Text = Trim(Mid(gbPlayers.Text, 1, InStr(gbPlayers.Text, "(") - 1)) & " (0/0)"
        Else
            gbPlayers.Text &= " (0/0)"
        End If
        For i = 0 To iUpperBound
            sTempRawPlayerData = Trim(RawPlayerArray(i))
            sTempLineCheck = Trim(RawPlayerArray(i))
            ' The first blank line ends the list, and any lines after it are ignored.
            If sTempRawPlayerData = "" Then
                Exit For
            End If
            sPlayerFullDataRow = Trim(RawPlayerArray(i))

            'Work out player number
            iPos = InStr(sTempRawPlayerData, " ")
            ' Each field needs a following space. A line with too few fields, or with no "^7"
            ' after the GUID, falls through all the nested Ifs and adds no row.
            If Not iPos = 0 Then
                sPlayerNumber = Microsoft.VisualBasic.Left(sTempRawPlayerData, iPos - 1)   'iPos less the white space
                ' Mid starts one character past the extracted field, which lands on the space;
                ' Trim then removes it and any further spaces.
                sTempRawPlayerData = Trim(Mid(sTempRawPlayerData, sPlayerNumber.Length + 1))   'Trim Off Player Number
                ' A non-numeric number becomes 999, which is the same value the kick and ban
                ' handlers treat as no selection. Such a row therefore cannot be kicked or banned.
                If Not IsNumeric(sPlayerNumber) Then sPlayerNumber = "999"
                'Work out player score
                iPos = InStr(sTempRawPlayerData, " ")
                If Not iPos = 0 Then
                    sPlayerScore = Microsoft.VisualBasic.Left(sTempRawPlayerData, iPos - 1)   'iPos less the white space
                    sTempRawPlayerData = Trim(Mid(sTempRawPlayerData, sPlayerScore.Length + 1))   'Trim Off Player Scoree
                    ' A non-numeric score becomes 0, and a non-numeric ping below becomes 999.
                    If Not IsNumeric(sPlayerScore) Then sPlayerScore = "0"
                    'Work out player ping
                    iPos = InStr(sTempRawPlayerData, " ")
                    If Not iPos = 0 Then
                        sPlayerPing = Microsoft.VisualBasic.Left(sTempRawPlayerData, iPos - 1)   'iPos less the white space
                        sTempRawPlayerData = Trim(Mid(sTempRawPlayerData, sPlayerPing.Length + 1))   'Trim Off Player Ping
                        If Not IsNumeric(sPlayerPing) Then sPlayerPing = "999"

                        'Work out player GUID
                        iPos = InStr(sTempRawPlayerData, " ")
                        If Not iPos = 0 Then
                            ' The GUID field gets no numeric check because its column is a string
                            ' column.
                            sPlayerGUID = Microsoft.VisualBasic.Left(sTempRawPlayerData, iPos - 1)   'iPos less the white space
                            sTempRawPlayerData = Trim(Mid(sTempRawPlayerData, sPlayerGUID.Length + 1))   'Trim Off Player GUID
                            'Work out player name and put together data row
                            iPos = InStrRev(sTempRawPlayerData, "^7")
                            If Not iPos = 0 Then
                                sPlayerName = Microsoft.VisualBasic.Left(sTempRawPlayerData, iPos - 1)   'Name ends before the last ^7

                                ' The checkbox is read at parse time, so turning it on affects the
                                ' list only on the next call to this method.
                                If chkPlayerNameNoColour.Checked = True Then
                                    sPlayerName = NoColour(sPlayerName)
                                End If

                                ' The array order must match the column order: Num, Players Name,
                                ' Score, Ping, GUID, Full Data.
                                Dim itemsPlayerData() As String = _
                                                {sPlayerNumber, _
                                                   sPlayerName, _
                                                   sPlayerScore, _
                                                   sPlayerPing, _
                                                   sPlayerGUID, _
                                                   sPlayerFullDataRow}

                                sTempLineCheck = sTempLineCheck
                                PlayerDataTable.Rows.Add(itemsPlayerData)
                            End If
                        End If
                    End If
                End If
            End If

            sPlayerNumber = ""
            sPlayerName = ""
            sPlayerScore = ""
            sPlayerPing = ""
            sPlayerGUID = ""
        Next
        ' Binding replaces whatever table was shown before. The row colours are applied after this
        ' because the grid rows exist only once the table is bound.
        dgvPlayers.DataSource = PlayerDataTable
        For Each row In dgvPlayers.Rows
            row.DefaultCellStyle.BackColor = MyColourDataCleanBG
            row.DefaultCellStyle.ForeColor = MyColourDataCleanText
        Next
        dgvPlayers.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' Rebuilds the header from the grid row count and the max clients text box, for example
        ' "Players (5/18)".
        gbPlayers.Text = Mid(gbPlayers.Text, 1, InStr(gbPlayers.Text, "(") - 1).Trim & " (" & dgvPlayers.RowCount.ToString & "/" & txtServerGenMaxClients.Text & ")"
        ' Runs after binding because the GUID and Full Data columns only exist once the table is
        ' bound.
        Show_Hide_Player_Columns()
        Exit Sub
catchError:
        Select Case Err.Number
            Case 5
                MsgBox("Error " & Err.Number & " - " & Err.Description, MsgBoxStyle.Exclamation, sAppName & " - Process Player Data")
                Err.Clear()
            Case 91
                MsgBox("Error " & Err.Number & " - " & Err.Description, MsgBoxStyle.Exclamation, sAppName & " - Process Player Data")
                Err.Clear()

                Dim myRawPlayerArray(0) As Object
                RawPlayerArray = myRawPlayerArray
            Case Else
                MsgBox("Error " & Err.Number & " - " & Err.Description, MsgBoxStyle.Exclamation, sAppName & " - Process Player Data")
        End Select
    End Sub

    ''' <summary>
    ''' Shows or hides the GUID and Full Data columns to match their checkboxes.
    ''' </summary>
    Private Sub Show_Hide_Player_Columns()
        ' Before the first bind there are no columns, and Columns("GUID") would return Nothing and
        ' throw on Visible.
        If dgvPlayers.Columns.Count = 0 Then
            Exit Sub
        End If
        If chkPlayersGUID.Checked = False Then
            dgvPlayers.Columns("GUID").Visible = False
        Else
            dgvPlayers.Columns("GUID").Visible = True
        End If

        If chkPlayerFullDataRow.Checked = False Then
            dgvPlayers.Columns("Full Data").Visible = False
        Else
            dgvPlayers.Columns("Full Data").Visible = True
        End If
    End Sub

    '##########################################################################
    '### Player Data Menu - Data View Controls
    '##########################################################################

    Private Sub chkPlayerNameNoColour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayerNameNoColour.Click
        ' Only stores the setting. The grid is not reparsed, so names change colour handling on
        ' the next refresh.
        bPlayerNameNoColour = chkPlayerNameNoColour.Checked
        My.Settings.bPlayerNoColour = bPlayerNameNoColour
    End Sub

    Private Sub chkPlayersGUID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayersGUID.Click
        ' The GUID and Full Data toggles save their setting and then apply it straight away to the
        ' current grid.
        bPlayerShowGUID = chkPlayersGUID.Checked
        My.Settings.bPlayerShowGUID = bPlayerShowGUID
        Show_Hide_Player_Columns()
    End Sub

    Private Sub chkPlayerFullDataRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayerFullDataRow.Click
        bPlayerShowFullData = chkPlayerFullDataRow.Checked
        My.Settings.bPlayerShowFullData = bPlayerShowFullData
        Show_Hide_Player_Columns()
    End Sub

    Private Sub chkPlayerNameNoColour_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayerNameNoColour.CheckedChanged

    End Sub

    '##########################################################################
    '### Player Data Menu - Auto Update Playerlist Timer
    '##########################################################################

    Private Sub chkAutoUpdatePlayerList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoUpdatePlayerList.CheckedChanged

    End Sub

    Private Sub chkAutoUpdatePlayerList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoUpdatePlayerList.Click
        Dim bLock As Boolean = Not (chkAutoUpdatePlayerList.Checked)
        ' The checkbox state drives both the saved setting and whether the poll timer runs.
        bPlayerListAutoUpdate = chkAutoUpdatePlayerList.Checked
        My.Settings.bPlayerListAutoUpdate = bPlayerListAutoUpdate
        tmrPlayerUpdate.Enabled = bPlayerListAutoUpdate
        ' The combo value is in seconds: 30 gives 30000 ms. Each tmrPlayerUpdate tick polls the
        ' server and switches tmrPlayerData on to process the reply.
        tmrPlayerUpdate.Interval = (iPlayerListUpdateInterval * 1000)
    End Sub

    Private Sub tmrPlayerUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPlayerUpdate.Tick
        ' Sends three queries in order: max clients, status, then g_rconmax.
        Socket_Send_Message("sv_maxclients")
        Socket_Send_Message("status")

        Socket_Send_Message("g_rconmax")

        tmrPlayerData.Enabled = True
    End Sub

    Private Sub cmbPlayerListAutoUpdateInterval_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPlayerListAutoUpdateInterval.SelectedIndexChanged
        ' The combo text is assigned straight to the interval field and saved. The timer interval
        ' is updated even while the timer is off, so the next enable uses it.
        iPlayerListUpdateInterval = cmbPlayerListAutoUpdateInterval.Text
        My.Settings.iPlayerListUpdateInterval = iPlayerListUpdateInterval
        tmrPlayerUpdate.Interval = iPlayerListUpdateInterval * 1000
    End Sub

    '##########################################################################
    '### Player Data Menu - Player List Common Functions
    '##########################################################################

    Private Sub cmdPlayerKick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerKick.Click
        'Kick Player
        Dim iPlayerNo As Integer = 999
        Dim sPlayerName As String = ""
        Dim sMsgBoxAnswer As String = 0

        Call Player_Get_Player_Number(iPlayerNo, sPlayerName)
        If (Not (iPlayerNo = 999)) Then
            ' The MsgBox result is stored in a string and compared with vbYes, which relies on
            ' VB's implicit conversion between the two.
            sMsgBoxAnswer = MsgBox("Kick player" & vbCrLf & vbCrLf & sPlayerName, MsgBoxStyle.Question + MsgBoxStyle.YesNo, sAppName & " - Kick Player")
            If sMsgBoxAnswer = vbYes Then
                ' The server command takes the slot number from the Num column, not the name.
                Socket_Send_Message("clientkick " & iPlayerNo)
                cmdPlayersGet_Click(Me, e)
                cmdPlayersGet_Click(Me, e)
            End If
        End If
    End Sub

    Private Sub cmdPlayerTempBan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerTempBan.Click
        'Temp Ban Player
        Dim iPlayerNo As Integer = 999
        Dim sPlayerName As String = ""
        Dim sMsgBoxAnswer As String = 0

        Call Player_Get_Player_Number(iPlayerNo, sPlayerName)
        If (Not (iPlayerNo = 999)) Then
            sMsgBoxAnswer = MsgBox("Temp Ban player" & vbCrLf & vbCrLf & sPlayerName, MsgBoxStyle.Question + MsgBoxStyle.YesNo, sAppName & " - Temp Ban Player")
            If sMsgBoxAnswer = vbYes Then
                Socket_Send_Message("tempbanclient " & iPlayerNo)
                cmdPlayersGet_Click(Me, e)
                cmdPlayersGet_Click(Me, e)
            End If
        End If
    End Sub

    Private Sub cmdPlayerBan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerBan.Click
        'Ban Player
        Dim iPlayerNo As Integer = 999
        Dim sPlayerName As String = ""
        Dim sMsgBoxAnswer As String = 0

        Call Player_Get_Player_Number(iPlayerNo, sPlayerName)
        If (Not (iPlayerNo = 999)) Then
            sMsgBoxAnswer = MsgBox("Ban player" & vbCrLf & vbCrLf & sPlayerName, MsgBoxStyle.Question + MsgBoxStyle.YesNo, sAppName & " - Ban Player")
            If sMsgBoxAnswer = vbYes Then
                Socket_Send_Message("banclient " & iPlayerNo)
                cmdPlayersGet_Click(Me, e)
                cmdPlayersGet_Click(Me, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns nothing useful itself; its results come back through the two ByRef arguments. They
    ''' are taken from cells 0 and 1 of the current row, or left as 999 and "" when no row is
    ''' current.
    ''' </summary>
    Private Function Player_Get_Player_Number(ByRef iPlayerNo As Integer, ByRef sPlayerName As String)

        iPlayerNo = 999
        sPlayerName = ""

        Dim row As DataGridViewRow = dgvPlayers.CurrentRow
        If Not row Is Nothing Then
            iPlayerNo = row.Cells(0).Value
            sPlayerName = row.Cells(1).Value
        End If
    End Function

    Private Sub cmdPlayerSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerSave.Click
        Dim iMaxRows As Integer = 0
        Dim iCurrentRow As Integer = 0
        Dim iMaxColumns As Integer = 8
        Dim iCurrentColumn As Integer = 0
        Dim sValue As String = ""
        Dim sFileData As String = ""
        Dim sFileName As String = ""
        Dim tWrite As StreamWriter

        ' RowCount minus one is the last row index, so a value below 0 means the grid is empty.
        iMaxRows = dgvPlayers.RowCount - 1
        ' iMaxColumns receives the grid's last column index here.
        iMaxColumns = dgvPlayers.ColumnCount - 1

        If iMaxRows < 0 Then
            MsgBox("The are no players in the list.", MsgBoxStyle.Information, sAppName)
            Exit Sub
        End If

        ' The file name is the current server folder followed directly by a timestamp to the
        ' second. The folder value therefore has to end with a path separator.
        sFileName = sFolderServerCurrent & "player_list_" & Format(Now(), "yyyy_MM_dd_HHmmss") & ".txt"
        tWrite = File.CreateText(sFileName)

        ' NoColour is applied to the server and host names for the text file; the address and port
        ' are written as they are.
        sFileData = "Server: " & NoColour(sCurrentServerName) & vbCrLf _
                & "Server Address:" & sCurrentServerIP & ":" & sCurrentServerPort & vbCrLf
        sFileData += ("Host Name: " & NoColour(txtServerGenHostName.Text) & vbCrLf)

        sFileData += gbPlayers.Text & vbCrLf & vbCrLf
        ' The header names the fields of the raw status line, because each row below writes
        ' Cells(5), the Full Data column, and not the parsed cells.
        sFileData += "num | score | ping | guid | name | lastmsg | address | qport | rate" & vbCrLf
        ' Pads an empty string with 120 dashes to make a separator line.
        sFileData += "".ToString.PadRight(120, "-"c) & vbCrLf

        Dim row As DataGridViewRow
        For Each row In dgvPlayers.Rows
            sFileData += row.Cells(5).Value.ToString & vbCrLf
        Next row

        tWrite.Write(sFileData)
        tWrite.Flush()
        tWrite.Close()
        tWrite.Dispose()

        ' Opens the saved file in Notepad for viewing.
        System.Diagnostics.Process.Start("notepad.exe", sFileName)
    End Sub

    Private Sub cmdPlayerUnBanPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerUnBanPlayer.Click
        frmUnBanPlayer.ShowDialog()
    End Sub

    '##########################################################################
    '### Player Data Menu - Admin Messages
    '##########################################################################

    Private Sub lbAdminMessages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbAdminMessages.SelectedIndexChanged
        ' Copies the selected list entry into the text box.
        txtAdminMessagesSelectedMessages.Text = lbAdminMessages.SelectedItem
    End Sub

    Private Sub cmdSetPlayerMessages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMessageEdit.Click
        ' An empty server folder means no server has been chosen, and quick messages cannot be
        ' edited without one.
        If sFolderServerCurrent.Length = 0 Then
            MsgBox("You must select a server to edit its Player Quick Messgaes", MsgBoxStyle.Exclamation, sAppName)
            Exit Sub
        End If
        frmPlayerMessages.ShowDialog()
    End Sub

    Private Sub cmdPlayerMessageSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMessageSend.Click
        Dim iPlayerNo As Integer = 0
        Dim sPlayerName As String = ""
        Dim sMsgBoxAnswer As String = 0
        Dim row As DataGridViewRow
        ' Defaults to a public "say"; whisper mode switches to "tell" followed by the player
        ' number.
        Dim sTextMessageType As String = "say "
        Dim sTextMessageText As String = ""
        sTextMessageText = txtPlayerMessageText.Text


        If sTextMessageText.Length = 0 Then
            Exit Sub
        End If

        row = dgvPlayers.CurrentRow
        If row Is Nothing Then
            Exit Sub
        End If

        iPlayerNo = row.Cells(0).Value
        sPlayerName = row.Cells(1).Value

        ' With whisper on, admin name "Max", player 3 "Bob" and text "hello", the command sent is
        ' "tell 3 Max:- Bob hello".
        If bPlayerMessageWhisper = True Then
            sTextMessageType = "tell " & iPlayerNo & " "
        End If

        ' The admin prefix is used only when the option is checked and a name has been entered.
        If chkSettingsUseAdminNameAsPrefix.Checked = True And txtSettingsAdminName.Text <> "" Then
            Socket_Send_Message(sTextMessageType & txtSettingsAdminName.Text & ":- " & sPlayerName & " " & txtPlayerMessageText.Text)
        Else
            Socket_Send_Message(sTextMessageType & sPlayerName & " " & txtPlayerMessageText.Text)
        End If
    End Sub

    Private Sub chkPlayerMessageWhisper_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayerMessageWhisper.CheckedChanged
        bPlayerMessageWhisper = chkPlayerMessageWhisper.Checked
        ' The red background gives a visible warning that messages will go to one player only.
        If bPlayerMessageWhisper = True Then
            chkPlayerMessageWhisper.BackColor = Color.Red
        Else
            chkPlayerMessageWhisper.BackColor = Color.Silver
        End If
    End Sub

    '##########################################################################
    '### Player Data Menu - Quick Messages
    '##########################################################################

    Private Sub cmdPlayerMsg0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg0.Click
        ' Buttons 0 to 7 load the quick message whose second index matches the button number, with
        ' the first index fixed at 1.
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 0)
    End Sub

    Private Sub cmdPlayerMsg1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg1.Click
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 1)
    End Sub
    Private Sub cmdPlayerMsg2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg2.Click
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 2)
    End Sub
    Private Sub cmdPlayerMsg3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg3.Click
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 3)
    End Sub
    Private Sub cmdPlayerMsg4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg4.Click
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 4)
    End Sub
    Private Sub cmdPlayerMsg5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg5.Click
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 5)
    End Sub
    Private Sub cmdPlayerMsg6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg6.Click
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 6)
    End Sub
    Private Sub cmdPlayerMsg7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg7.Click
        txtPlayerMessageText.Text = PlayerQuickMessage(1, 7)
    End Sub


    '##########################################################################
    '### Admin Message Menu - Punkbuster
    '##########################################################################


    Private Sub cmdServerGenPBVerGet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerGenPBVerGet.Click
        ' Clears the version box before the request so an old value is not shown while waiting for
        ' the reply.
        txtServerGenPbVer.Text = ""
        Socket_Send_Message("pb_sv_ver")
    End Sub

    Private Sub cmdServerGenPbRestart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerGenPbRestart.Click
        Socket_Send_Message("pb_sv_restart")
    End Sub

    Private Sub cmdServerGenPbUpDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerGenPbUpDate.Click
        Socket_Send_Message("pb_sv_update")
    End Sub

    Private Sub cmdServerGenPbWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerGenPbWrite.Click
        Socket_Send_Message("pb_sv_writecfg")
    End Sub

    '##########################################################################
    '### Settings Menu - Colours
    '##########################################################################

    Private Sub cmdSettingsColourDataCleanBG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsColourDataCleanBG.Click
        Dim sDialogResult As String = ""
        ' Cancelling the dialog leaves the colour unchanged. On OK the colour is stored in the
        ' field and My.Settings, and Set_Up_Control_Colours applies it.
        sDialogResult = clrMax.ShowDialog
        If sDialogResult = vbOK Then
            MyColourDataCleanBG = clrMax.Color
            My.Settings.ColourDataCleanBG = MyColourDataCleanBG
            Set_Up_Control_Colours()
        End If

    End Sub

    Private Sub cmdSettingsColourDataCleanText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsColourDataCleanText.Click
        Dim sDialogResult As String = ""
        sDialogResult = clrMax.ShowDialog
        If sDialogResult = vbOK Then
            MyColourDataCleanText = clrMax.Color
            My.Settings.ColourDataCleanText = MyColourDataCleanText
            Set_Up_Control_Colours()
        End If
    End Sub

    Private Sub cmdSettingsColourDataDirtyText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsColourDataDirtyText.Click
        Dim sDialogResult As String = ""
        sDialogResult = clrMax.ShowDialog
        If sDialogResult = vbOK Then
            MyColourDataDirtyText = clrMax.Color
            My.Settings.ColourDataDirtyText = MyColourDataDirtyText
            Set_Up_Control_Colours()
        End If
    End Sub

    Private Sub cmdSettingsColourDataDirtyBG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsColourDataDirtyBG.Click
        Dim sDialogResult As String = ""
        sDialogResult = clrMax.ShowDialog
        If sDialogResult = vbOK Then
            MyColourDataDirtyBG = clrMax.Color
            My.Settings.ColourDataDirtyBG = MyColourDataDirtyBG
            Set_Up_Control_Colours()
        End If
    End Sub

    '##########################################################################
    '### LCM - Check IP Menu
    '##########################################################################

    Private Sub menuLcmCheckIp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuLcmCheckIp.Click
        Dim oWebClient As New Net.WebClient

        Try
            ' The downloaded bytes are decoded as ASCII and stored in both sLcmMyIp and the text
            ' box. Any exception leaves both values unchanged.
            sLcmMyIp = System.Text.Encoding.ASCII.GetString(oWebClient.DownloadData("http://whatismyip.com/automation/n09230945.asp"))
            txtLcmMyIP.Text = sLcmMyIp
            oWebClient.Dispose()
        Catch
        End Try
    End Sub

    Private Sub menuLcmAutoCheckIp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuLcmAutoCheckIp.Click
        ' The menu item's check mark is toggled here by code, then copied into the field and
        ' My.Settings.
        menuLcmAutoCheckIp.Checked = Not (menuLcmAutoCheckIp.Checked)
        bLcmAutoCheckIp = menuLcmAutoCheckIp.Checked
        My.Settings.bLcmAutoCheckIp = bLcmAutoCheckIp

    End Sub

    Private Sub menuLcmHidePbucon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuLcmHidePbucon.Click
        menuLcmHidePbucon.Checked = Not (menuLcmHidePbucon.Checked)
        bLcmHidePbucon = menuLcmHidePbucon.Checked
        My.Settings.bLcmHidePbucon = bLcmHidePbucon

    End Sub

    Private Sub txtLcmMyPort_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLcmMyPort.Leave
        ' Leaving the port box writes the LCM settings file.
        Call LCM_Settings_Save_File()
    End Sub

    Private Sub txtLcmMyPort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLcmMyPort.TextChanged
        ' Non-numeric port text is stored as 0.
        If IsNumeric(txtLcmMyPort.Text) Then
            iLcmMyPort = CInt(txtLcmMyPort.Text)
        Else
            iLcmMyPort = 0
        End If
    End Sub

End Class
