' Event handlers for the connect and server-general parts of the rcon form, each of which talks to
' the game server through Socket_Send_Message and checks its result against "OK" before any
' follow-up. Connecting sets iAmIConnected to 1, and tmrMax_Tick reads that shared state on each
' tick to stamp the connect time, show the duration and run the keepalive, auto messages and
' next-map query. The server tab reads settings by sending bare variable names and pushes edits by
' sending a name with a value. Key handlers raise a DC flag named after the control that was typed
' in, and cmdServerGenSend sends only the flagged values before calling DC.ReSet_ServerGeneral.
Imports System.Net.Sockets
Imports System.Drawing.Color

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Connect  ---------------------------------------------------------------------------"
    Private Sub cmdConnectSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnectSend.Click
        Dim ret = ""

        ' Only a truly empty box stops here. Text made only of spaces gets past this check when
        ' the button is clicked, although the Enter key handler rejects it.
        If txtConnectMessage.Text = "" Then Exit Sub

        txtConnectMessageResponce.Text = ""

        ' The trimmed text goes into the autocomplete list, and the whole list is written back to
        ' the settings, before the send. A command is therefore remembered even when the send
        ' fails.
        AutoCompleteForSendCommand.Add(txtConnectMessage.Text.Trim)
        My.Settings.sCommandAutoComplete = AutoCompleteForSendCommand

        ' The untrimmed text is what goes to the server.
        ret = CStr(Socket_Send_Message(txtConnectMessage.Text))
        If ret <> "OK" Then Exit Sub

        ' The match ignores case and surrounding spaces, so " Status " also triggers the g_rconmax
        ' query after a successful status send.
        If LCase(txtConnectMessage.Text.Trim) = "status" Then
            Socket_Send_Message("g_rconmax")
        End If

        txtConnectMessageResponce.Refresh()
        ' This is reached only when the send returned "OK".
        bManualMessage = True
    End Sub

    Private Sub chkSystemShowMessages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSystemShowMessages.CheckedChanged
    End Sub

    Private Sub chkSystemShowMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSystemShowMessages.Click
        ' The flag is read from the Click event because the CheckedChanged handler above does
        ' nothing.
        bAdminMessages = chkSystemShowMessages.Checked
    End Sub
    Private Sub cmdConnectConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnectConnect.Click
        Dim ret = ""
        Dim ret2 = ""

        ' Nothing happens until a server file has been chosen; a name of only spaces counts as
        ' none.
        If sCurrentServerFileName.Trim.Length = 0 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' State 1 is held until something else moves it; tmrMax_Tick acts only on 2 (reply seen)
        ' and 0.
        iAmIConnected = 1 'CONNECTING

        ret = CStr(Connect_To_Server())
        If ret = "OK" Then
            ' The return values of these four sends overwrite each other and are never checked.
            ' The sequence is connect twice, switch on g_rconmax, then ask for the host name.
            ret2 = CStr(Socket_Send_Message("connect"))
            ret2 = CStr(Socket_Send_Message("connect"))
            ret2 = CStr(Socket_Send_Message("set g_rconmax 1"))

            ret2 = CStr(Socket_Send_Message("sv_hostname"))

            ' This runs only after Connect_To_Server returned "OK".
            DC.ReSet_All()
        End If

        ' The cursor is restored whether or not the connection succeeded.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub txtConnectMessage_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConnectMessage.KeyDown
        Dim x = e.KeyCode

        Select Case x
            ' Key code 13 is Enter. Text made only of spaces is ignored here, and anything else
            ' goes through the same path as the Send button.
            Case 13  'enter
                If txtConnectMessage.Text.Trim = "" Then
                    Exit Sub
                End If

                cmdConnectSend_Click(Me, e)
        End Select
    End Sub

    Private Sub txtConnectMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConnectMessage.TextChanged
    End Sub

    Private Sub tmrRxData_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRxData.Tick
        ' While the queue is being filled, the tick does nothing, so Process_Rx_Data never runs
        ' during an add; the next tick tries again.
        If bAddingDataToMessageQ = True Then
            Exit Sub
        End If
        Call Process_Rx_Data()
    End Sub

    ''' <summary>
    ''' The main timer: the clock, the connected state and how long it has lasted, the keepalive after
    ''' a quiet spell, the auto messages in turn and the next map announcement.
    ''' </summary>
    Private Sub tmrMax_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMax.Tick
        ' Seconds without a message before a keepalive is sent.
        Const iKeepAliveAfter As Integer = 60
        Dim tsConnected As TimeSpan

        sslSystemTime.Text = Now.ToLongTimeString

        ' A reply has arrived (2) after connecting; a wrong password drops the state to 0.
        ' dConnectTime is cleared once the disconnect is shown, so it is shown once.
        Select Case iAmIConnected
            Case 2
                iAmIConnected = 3
                dConnectTime = Now
                pbConnect.Image = My.Resources.connecttoserver
            Case 0
                If dConnectTime <> Nothing Then
                    dConnectTime = Nothing
                    pbConnect.Image = My.Resources.disconnect
                    sslConnectionDuration.Text = "0d 0h 0m 0s"
                End If
        End Select
        If iAmIConnected <> 3 Then Exit Sub

        ' The components are shown rather than totals, so 26 hours, 3 minutes and 4 seconds appear
        ' as "1d 2h 3m 4s".
        tsConnected = Now - dConnectTime
        sslConnectionDuration.Text = tsConnected.Days & "d " & tsConnected.Hours & "h " & tsConnected.Minutes & "m " & tsConnected.Seconds & "s"

        ' This is checked on every tick, so a keepalive goes out on each tick while 60 seconds or
        ' more have passed since dLastMessageTime. With a last message at 12:00:00, the first
        ' keepalive goes on the first tick at or after 12:01:00.
        If (Now - dLastMessageTime).TotalSeconds >= iKeepAliveAfter Then Socket_Send_Message("keepalive")

        ' iAutoMessageTotal is the last index of sAutoMessages, so the turn wraps after it.
        If bAutoMessagesEnabled And sAutoMessages IsNot Nothing AndAlso (Now - dAutoMessageLastRun).TotalSeconds >= iAutoMessageFreq Then
            ' The run time is stamped before the send, so a blank slot still uses up its turn and
            ' the next entry waits a full iAutoMessageFreq seconds.
            dAutoMessageLastRun = Now
            ' Blank entries are skipped, and a non-blank one is sent trimmed as a "say" command.
            If CStr(sAutoMessages(iAutoMessageNext)).Trim <> "" Then Socket_Send_Message("say " & CStr(sAutoMessages(iAutoMessageNext)).Trim)
            iAutoMessageNext += 1
            ' With iAutoMessageTotal = 2 the order is 0, 1, 2, 0, 1, ...
            If iAutoMessageNext > iAutoMessageTotal Then iAutoMessageNext = 0
        End If

        ' The reply to sv_maprotationcurrent is what says the next map (modProcessRxData).
        If bNextMapAnnounce AndAlso (Now - dNextMapLastAnnounced).TotalMinutes >= iNextMapAnnounceFreq Then
            ' This interval is measured in minutes, while iAutoMessageFreq above is in seconds.
            dNextMapLastAnnounced = Now
            Socket_Send_Message("sv_maprotationcurrent")
        End If
    End Sub
#End Region
#Region "Server --------------------------------------------------------------------"
    Private Sub cmdServerGenGetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGenGetAll.Click
        Dim ret = ""

        Me.Cursor = Cursors.WaitCursor

        ' The bar turns red while the queries run and green when they finish.
        sslProgress.ForeColor = Red
        sslProgress.Value = 0
        sslProgress.Maximum = 0
        ' Fifteen queries are sent, with a step between each pair, so the 14 steps bring Value
        ' exactly to this Maximum.
        sslProgress.Maximum = 14

        ' Only serverinfo gates the rest. The later return values are assigned but not checked, so
        ' every remaining query is sent once the first succeeds.
        ret = CStr(Socket_Send_Message("serverinfo"))
        If ret = "OK" Then
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("sv_privatepassword"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("g_password"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("sv_kickBanTime"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("sv_reconnectlimit"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("scr_game_spectatetype"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("scr_team_fftype"))

            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("g_allowvote"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("scr_game_allowkillcam"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("sv_voice"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("sv_voicequality"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("sv_connecttimeout"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("sv_timeout"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("scr_teambalance"))
            sslProgress.Value += 1
            ret = CStr(Socket_Send_Message("g_antilag"))

            ' This is called only when the first query succeeded.
            DC.ReSet_ServerGeneral()
        End If

        ' This runs on both paths, so a failed serverinfo also ends with a full green bar.
        sslProgress.Value = 0
        sslProgress.ForeColor = LawnGreen
        sslProgress.Value = sslProgress.Maximum

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub txtServerGenHostName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenHostName.KeyPress
        ' Any key press raises the flag, including one that leaves the text unchanged.
        ' cmdServerGenSend counts and sends only the flagged controls.
        DC.txtServerGenHostName = True
        txtServerGenHostName.BackColor = MyColourDataDirtyBG
        txtServerGenHostName.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub cmdServerGenRestartServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGenRestartServer.Click
        Dim retYesNo As String = ""
        Dim message = ""
        Dim ret = ""

        message = ""
        message = "Sending a QUIT command to the server will close it down."
        message += Chr(13) + Chr(10) + Chr(13) + Chr(10)
        message += "If your server is set to auto restart"
        message += Chr(13) + Chr(10)
        message += "then it should restart after a short time."
        message += Chr(13) + Chr(10) + Chr(13) + Chr(10)
        message += "Are you sure you want to continue?"
        ' The default button is No, and MsgBox returns a MsgBoxResult whose number for Yes is 6,
        ' so only Yes turns into "6" and passes the check.
        retYesNo = CStr(MsgBox(message, vbYesNo + vbCritical + vbQuestion + vbDefaultButton2, sAppName))
        If retYesNo <> "6" Then
            Exit Sub
        End If

        ret = CStr(Socket_Send_Message("quit"))
        If ret <> "OK" Then
            Exit Sub
        End If

        ' The controls are reset only after the quit command was accepted.
        Call Set_Up_Controls()
    End Sub

    Private Sub cmdServerGenServerPasswordSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGenServerPasswordSet.Click
        Dim ret = ""

        ' The password is sent unquoted, unlike the values in cmdServerGenSend.
        ret = CStr(Socket_Send_Message("g_password " & txtServerGenServerPassword.Text))
        If ret <> "OK" Then Exit Sub

        Socket_Send_Message("fast_restart")                 'force the server to complete

        ' Only the background is restored here; the text colour stays as the key handler set it.
        txtServerGenServerPassword.BackColor = MyColourDataCleanBG

        Socket_Send_Message("g_password")       'server does a fast_restart so read it again to clear Q
    End Sub

    Private Sub cmdServerGenServerPasswordClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGenServerPasswordClear.Click
        Dim ret = ""

        ' Chr(34) twice sends g_password "", which is an empty quoted value. No fast_restart
        ' follows on this path.
        ret = CStr(Socket_Send_Message("g_password " & Chr(34) & Chr(34)))
        If ret <> "OK" Then Exit Sub

        txtServerGenServerPassword.BackColor = MyColourDataCleanBG

        ' The value is read back from the server after clearing.
        Socket_Send_Message("g_password")
    End Sub

    Private Sub txtServerGenServerPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenServerPassword.KeyPress
        ' No DC flag is raised for this box, so cmdServerGenSend never sends it; only the Set and
        ' Clear buttons push the password.
        txtServerGenServerPassword.BackColor = MyColourDataDirtyBG
        txtServerGenServerPassword.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServerGenPrivatePassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenPrivatePassword.KeyPress
        ' As with the server password, no DC flag is raised; the private password goes out only
        ' through its own buttons.
        txtServerGenPrivatePassword.BackColor = MyColourDataDirtyBG
        txtServerGenPrivatePassword.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub cmdServerGenPrivateClientPasswordSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGenPrivateClientPasswordSet.Click
        Dim ret = ""

        ' This value is also sent unquoted.
        ret = CStr(Socket_Send_Message("sv_privatepassword " & txtServerGenPrivatePassword.Text))
        If ret <> "OK" Then Exit Sub

        ' Both colours return to clean only when the send returned "OK", and the value is then
        ' read back.
        txtServerGenPrivatePassword.BackColor = MyColourDataCleanBG
        txtServerGenPrivatePassword.ForeColor = MyColourDataCleanText
        Socket_Send_Message("sv_privatepassword")
    End Sub

    Private Sub cmdServerGenPrivateClientPasswordClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGenPrivateClientPasswordClear.Click
        Dim ret = ""

        ' This sends sv_privatepassword "", an empty quoted value, and then reads it back.
        ret = CStr(Socket_Send_Message("sv_privatepassword " & Chr(34) & Chr(34)))
        If ret <> "OK" Then Exit Sub

        txtServerGenPrivatePassword.BackColor = MyColourDataCleanBG
        txtServerGenPrivatePassword.ForeColor = MyColourDataCleanText
        Socket_Send_Message("sv_privatepassword")
    End Sub

    Private Sub cmdServerGenSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerGenSend.Click
        ' Counts the 25 flags so the bar's Maximum matches the number of blocks below that will
        ' step it. For example, if only the host name and voice were edited, iNum is 2 and the bar
        ' runs 0 to 2.
        Dim iNum As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        If DC.txtServerGenHostName = True Then iNum += 1
        If DC.txtServerGenAdmin = True Then iNum += 1
        If DC.txtServerGenEmail = True Then iNum += 1
        If DC.txtServergenLocation = True Then iNum += 1
        If DC.txtServerGenWebSite = True Then iNum += 1
        If DC.txtServerGenMinPing = True Then iNum += 1
        If DC.txtServerGenMaxPing = True Then iNum += 1
        If DC.txtServerGentReConnectLimit = True Then iNum += 1
        If DC.txtServerGenMaxRate = True Then iNum += 1
        If DC.txtServergenTimeOut = True Then iNum += 1
        If DC.txtServergenConnectTimeOut = True Then iNum += 1
        If DC.txtServerGentTempBanDuration = True Then iNum += 1
        If DC.rbServerGenFriendlyFire = True Then iNum += 1
        If DC.rbServerGenSpectate = True Then iNum += 1
        If DC.txtServerGenMaxClients = True Then iNum += 1
        If DC.txtServerGenPrivateClients = True Then iNum += 1
        If DC.chkServerGenAllowAnonymous = True Then iNum += 1
        If DC.chkServerGenDisableClientConsole = True Then iNum += 1
        If DC.chkServerGenFloodProtect = True Then iNum += 1
        If DC.chkServerGenAllowKillCam = True Then iNum += 1
        If DC.chkServerGenPure = True Then iNum += 1
        If DC.chkServerGenTeamBalance = True Then iNum += 1
        If DC.chkServerGenVoice = True Then iNum += 1
        If DC.cmbServerGenVoiceQuality = True Then iNum += 1
        If DC.chkServerGenAllowVote = True Then iNum += 1

        ' When nothing is flagged, nothing is sent and the flags are not reset, but the bar still
        ' ends green and full.
        If iNum <> 0 Then
            sslProgress.ForeColor = Red
            sslProgress.Value = 0
            sslProgress.Maximum = 0
            sslProgress.Maximum = iNum

            If DC.txtServerGenHostName = True Then
                ' Text values are wrapped in Chr(34) quotes so a value with spaces stays one
                ' argument. A host name of My Server is sent as sv_hostname "My Server".
                Socket_Send_Message("sv_hostname " & Chr(34) & txtServerGenHostName.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGenAdmin = True Then
                Socket_Send_Message("_admin " & Chr(34) & txtServerGenAdmin.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGenEmail = True Then
                Socket_Send_Message("_email " & Chr(34) & txtServerGenEmail.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServergenLocation = True Then
                Socket_Send_Message("_location " & Chr(34) & txtServergenLocation.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGenWebSite = True Then
                Socket_Send_Message("_website " & Chr(34) & txtServerGenWebSite.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGenMinPing = True Then
                Socket_Send_Message("sv_minping " & Chr(34) & txtServerGenMinPing.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGenMaxPing = True Then
                Socket_Send_Message("sv_maxping " & Chr(34) & txtServerGenMaxPing.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGentReConnectLimit = True Then
                Socket_Send_Message("sv_reconnectlimit " & Chr(34) & txtServerGenReConnectLimit.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGenMaxRate = True Then
                Socket_Send_Message("sv_maxrate " & Chr(34) & txtServerGenMaxRate.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServergenTimeOut = True Then
                ' The two timeouts, the ban time and the voice quality are sent without quotes.
                Socket_Send_Message("sv_timeout " & txtServerGenTimeOut.Text)
                sslProgress.Value += 1
            End If

            If DC.txtServergenConnectTimeOut = True Then
                Socket_Send_Message("sv_connectTimeout " & txtServerGenConnectTimeOut.Text)
                sslProgress.Value += 1
            End If

            If DC.txtServerGentTempBanDuration = True Then
                Socket_Send_Message("sv_kickBanTime " & txtServerGentTempBanDuration.Text)
                sslProgress.Value += 1
            End If

            ' The radio buttons map to 0 to 3 in order. If none is checked nothing is sent, but
            ' the bar still steps, so the count stays in line with iNum.
            If DC.rbServerGenFriendlyFire = True Then
                If rbServerGenFriendlyFireOff.Checked = True Then
                    Socket_Send_Message("scr_team_fftype 0")
                ElseIf rbServerGenFriendlyFireNormal.Checked = True Then
                    Socket_Send_Message("scr_team_fftype 1")
                ElseIf rbServerGenFriendlyFireReflective.Checked = True Then
                    Socket_Send_Message("scr_team_fftype 2")
                ElseIf rbServerGenFriendlyFileShared.Checked = True Then
                    Socket_Send_Message("scr_team_fftype 3")
                End If
                sslProgress.Value += 1
            End If

            ' Off, Team and Free map to 0, 1 and 2, with the same step rule as friendly fire.
            If DC.rbServerGenSpectate = True Then
                If rbServerGenSpectateOff.Checked = True Then
                    Socket_Send_Message("scr_game_spectatetype 0")
                ElseIf rbServerGenSpectateTeam.Checked = True Then
                    Socket_Send_Message("scr_game_spectatetype 1")
                ElseIf rbServerGenSpectateFree.Checked = True Then
                    Socket_Send_Message("scr_game_spectatetype 2")
                End If
                sslProgress.Value += 1
            End If

            If DC.txtServerGenMaxClients = True Then
                Socket_Send_Message("sv_maxclients " & Chr(34) & txtServerGenMaxClients.Text & Chr(34))
                sslProgress.Value += 1
            End If

            If DC.txtServerGenPrivateClients = True Then
                Socket_Send_Message("sv_privateclients " & Chr(34) & txtServerGenPrivateClients.Text & Chr(34))
                sslProgress.Value += 1
            End If

            '/******************
            ''sv_allowanonymous - (1 = allow everyone, 0 = registered users only).

            If DC.chkServerGenAllowAnonymous = True Then
                ' Each checkbox is sent as 1 when checked and 0 when not, and only if its flag is
                ' raised.
                If chkServerGenAllowAnonymous.Checked = True Then
                    Socket_Send_Message("sv_allowanonymous 1")
                Else
                    Socket_Send_Message("sv_allowanonymous 0")
                End If
                sslProgress.Value += 1
            End If
            '/******************
            If DC.chkServerGenDisableClientConsole = True Then
                If chkServerGenDisableClientConsole.Checked = True Then
                    Socket_Send_Message("sv_disableClientConsole 1")
                Else
                    Socket_Send_Message("sv_disableClientConsole 0")
                End If
                sslProgress.Value += 1
            End If

            '/****************** 
            ''sv_floodProtect - (0 = off, 1 = on).
            If DC.chkServerGenFloodProtect = True Then
                If chkServerGenFloodProtect.Checked = True Then
                    Socket_Send_Message("sv_floodProtect " & "1")
                Else
                    Socket_Send_Message("sv_floodProtect " & "0")
                End If
                sslProgress.Value += 1
            End If
            '/******************
            If DC.chkServerGenAllowKillCam = True Then
                If chkServerGenAllowKillCam.Checked = True Then
                    Socket_Send_Message("scr_game_allowkillcam 1")
                Else
                    Socket_Send_Message("scr_game_allowkillcam 0")
                End If
                sslProgress.Value += 1
            End If
            '/******************
            If DC.chkServerGenPure = True Then
                If chkServerGenPure.Checked = True Then
                    Socket_Send_Message("sv_pure 1")
                Else
                    Socket_Send_Message("sv_pure 0")
                End If
                sslProgress.Value += 1
            End If
            '/******************
            If DC.chkServerGenTeamBalance = True Then
                If chkServerGenTeamBalance.Checked = True Then
                    Socket_Send_Message("scr_teambalance 1")
                Else
                    Socket_Send_Message("scr_teambalance 0")
                End If
                sslProgress.Value += 1
            End If
            '/******************
            If DC.chkServerGenVoice = True Then
                If chkServerGenVoice.Checked = True Then
                    Socket_Send_Message("sv_voice 1")
                Else
                    Socket_Send_Message("sv_voice 0")
                End If
                sslProgress.Value += 1
            End If
            '/******************
            If DC.cmbServerGenVoiceQuality = True Then
                Socket_Send_Message("sv_voicequality " & cmbServerGenVoiceQuality.Text)
                sslProgress.Value += 1
            End If
            '/******************
            If DC.chkServerGenAllowVote = True Then
                If chkServerGenAllowVote.Checked = True Then
                    Socket_Send_Message("g_allowvote 1")
                Else
                    Socket_Send_Message("g_allowvote 0")
                End If
                sslProgress.Value += 1
            End If

            ' This runs once after all the flagged sends. The individual send results are not
            ' checked, so one failed send does not stop the rest.
            DC.ReSet_ServerGeneral()
        End If

        sslProgress.Value = 0
        sslProgress.ForeColor = LawnGreen
        sslProgress.Value = sslProgress.Maximum

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub txtServerGenAdmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenAdmin.KeyPress
        DC.txtServerGenAdmin = True
        txtServerGenAdmin.BackColor = MyColourDataDirtyBG
        txtServerGenAdmin.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServerGenEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenEmail.KeyPress
        DC.txtServerGenEmail = True
        txtServerGenEmail.BackColor = MyColourDataDirtyBG
        txtServerGenEmail.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServergenLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServergenLocation.KeyPress
        DC.txtServergenLocation = True
        txtServergenLocation.BackColor = MyColourDataDirtyBG
        txtServergenLocation.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServerGenWebSite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenWebSite.KeyPress
        DC.txtServerGenWebSite = True
        txtServerGenWebSite.BackColor = MyColourDataDirtyBG
        txtServerGenWebSite.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServerGenMinPing_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenMinPing.KeyPress
        Select Case e.KeyChar.ToString
            ' Digits and backspace match this empty case and are left for the box to take.
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                ' Any other key is marked handled, so the box does not take it.
                e.Handled = True
        End Select

        ' cmdServerGenSend counts this flag and sends sv_minping with the box text in quotes.
        DC.txtServerGenMinPing = True
        txtServerGenMinPing.BackColor = MyColourDataDirtyBG
        txtServerGenMinPing.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServerGenMaxPing_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenMaxPing.KeyPress
        Select Case e.KeyChar.ToString
            ' This is the same key filter as for the minimum ping.
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select

        ' cmdServerGenSend counts this flag and sends sv_maxping with the box text in quotes.
        DC.txtServerGenMaxPing = True
        txtServerGenMaxPing.BackColor = MyColourDataDirtyBG
        txtServerGenMaxPing.ForeColor = MyColourDataDirtyText
    End Sub

#End Region

End Class
