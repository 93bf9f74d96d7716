' Handles the listing checking monitor part of the form: greeting players over the server socket,
' restoring default colours on chat grid rows, and reacting to the monitor's checkboxes and menu
' items. A greeting marks the player's grid row, so the same slot is greeted only once while that
' mark stays set. Each toggle copies its checked state into a form-level flag or the monitor
' timer, then saves the settings file straight away.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "Listing Checking Monitor"

    ''' <summary>
    ''' Builds a "say" command from the greeting template and sends it. It does nothing for a
    ''' non-numeric slot.
    ''' </summary>
    Private Sub Lcm_Greet_Player(ByVal sSlot As String, ByVal sPlayerName As String)
        Dim sMessage As String = ""
        If Not IsNumeric(sSlot) Then Exit Sub
        ' Slots are 1-based while grid rows are 0-based, so slot 3 maps to row 2.
        Dim iSlot As Integer = CInt(sSlot) - 1
        ' The Greeting cell is set to 1 before sending, so later calls for the same slot return
        ' here.
        If dgvLcmPlayers("Greeting", iSlot).Value = 1 Then Exit Sub
        dgvLcmPlayers("Greeting", iSlot).Value = 1
        ' With the template "Welcome {playername} have fun" and the name Bob, the split gives
        ' "Welcome " and "playername} have fun", producing "say Welcome Bob have fun".
        If InStr(sLcmPlayerGreeting, "{playername}") > 0 Then
            Const vbDelim As Char = "{"c
            Dim arrInput As Object = sLcmPlayerGreeting.Split(vbDelim)
            arrInput(1) = arrInput(1).ToString.Replace("playername}", "").Trim
            sMessage = "say " & arrInput(0).ToString.Trim & " "
            sMessage &= sPlayerName & " "
            sMessage &= arrInput(1).ToString.Trim
        Else
            ' Without the placeholder the name goes first, so "Welcome" gives "say Bob Welcome".
            sMessage = "say " & sPlayerName & " " & sLcmPlayerGreeting
        End If
        Socket_Send_Message(sMessage) 'Send out message
    End Sub

    ''' <summary>
    ''' Restores the clean background and text colours on every column of one chat row. A negative
    ''' index is skipped.
    ''' </summary>
    Private Sub Lcm_New_Row_Colour(ByVal iRow As Integer)
        If iRow < 0 Then Exit Sub 'Ignore it.
        'Set colours back
        dgvLcmChatData.Item("Date", iRow).Style.BackColor = MyColourDataCleanBG
        dgvLcmChatData.Item("Date", iRow).Style.ForeColor = MyColourDataCleanText
        dgvLcmChatData.Item("Rec", iRow).Style.BackColor = MyColourDataCleanBG
        dgvLcmChatData.Item("Rec", iRow).Style.ForeColor = MyColourDataCleanText
        dgvLcmChatData.Item("Slot", iRow).Style.BackColor = MyColourDataCleanBG
        dgvLcmChatData.Item("Slot", iRow).Style.ForeColor = MyColourDataCleanText
        dgvLcmChatData.Item("Player", iRow).Style.BackColor = MyColourDataCleanBG
        dgvLcmChatData.Item("Player", iRow).Style.ForeColor = MyColourDataCleanText
        dgvLcmChatData.Item("Bad", iRow).Style.BackColor = MyColourDataCleanBG
        dgvLcmChatData.Item("Bad", iRow).Style.ForeColor = MyColourDataCleanText
        dgvLcmChatData.Item("Chat", iRow).Style.BackColor = MyColourDataCleanBG
        dgvLcmChatData.Item("Chat", iRow).Style.ForeColor = MyColourDataCleanText
        dgvLcmChatData.Item("Infraction", iRow).Style.BackColor = MyColourDataCleanBG
        dgvLcmChatData.Item("Infraction", iRow).Style.ForeColor = MyColourDataCleanText
        'End of Sub
    End Sub

#End Region

#End Region

#Region "Main Form Controls"

#Region "Listing Checking Monitor"

    Private Sub chkLcmMonitor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLcmMonitor.Click
        ' The monitor timer runs only while the box is ticked, and the choice is saved at once.
        tmrLCM.Enabled = chkLcmMonitor.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub cmdLcmQuickMessageClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLcmQuickMessageClear.Click
        txtLcmMessagesQuickMessage.Text = ""
    End Sub

    Private Sub menuLcmAutoScroll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuLcmAutoScroll.Click
        ' The menu item is toggled by hand here, and its new state becomes the auto-scroll flag.
        menuLcmAutoScroll.Checked = Not menuLcmAutoScroll.Checked
        bLcmAutoScoll = menuLcmAutoScroll.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub chkPbListUpdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPbListUpdates.Click
        bLcmAddUpdates = chkPbListUpdates.Checked
        LCM_Settings_Save_File()
    End Sub

    Private Sub menuLcmGreetPlayers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuLcmGreetPlayers.Click
        menuLcmGreetPlayers.Checked = Not menuLcmGreetPlayers.Checked
        bLcmGreetPlayer = menuLcmGreetPlayers.Checked
        LCM_Settings_Save_File()
    End Sub

#End Region

#End Region

End Class 'End of Form Class
