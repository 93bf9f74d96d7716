''' <summary>
''' Builds a pb_sv_kick or PB_SV_Ban command for the player selected in the main form's player grid
''' and sends it through Socket_Send_Message. Load picks kick or ban mode and shows the duration
''' fields only for a kick. The reason and duration boxes copy their text into sReason and sDuration
''' on every change. If the user never edits them, OK sends the defaults of 30 and the stock reason.
''' </summary>
Public Class frmPbBanPlayer

    Public AutoCompleteForKickCommand As System.Windows.Forms.AutoCompleteStringCollection = New System.Windows.Forms.AutoCompleteStringCollection()
    Private sKickOrBan As String
    Private sSlot As String
    Private sGUID As String
    Private sPlayer As String
    Private sDuration As String = "30"
    Private sReason As String = "Violation of server rules."


    Private Sub frmPbBanPlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The mode depends on which control on the main form has focus at load time. Any focus
        ' other than the kick button, including none, gives ban mode.
        If frmRconMax.cmdLcmPbKick.Focused = True Then
            sKickOrBan = "kick"
            Me.Text = sAppName & " - PB Kick Reason"
            lblPbBanPlayerDuration.Visible = True
            txtDuration.Visible = True
            lblPbBanPlayerMinutes.Visible = True
        Else
            sKickOrBan = "ban"
            Me.Text = sAppName & " - PB Ban Reason"
            txtDuration.Visible = False
            lblPbBanPlayerMinutes.Visible = False
            lblPbBanPlayerDuration.Visible = False
        End If

        txtReason.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        txtReason.AutoCompleteCustomSource = AutoCompleteForKickCommand
        txtReason.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend

        ' Slot and name come from the grid's current row, so a row must be selected before this
        ' form opens.
        sSlot = frmRconMax.dgvLcmPlayers.CurrentRow.Cells("Slot").Value
        sPlayer = frmRconMax.dgvLcmPlayers.CurrentRow.Cells("Player").Value

        'Verify values before continuing.
        If sPlayer.Length = 0 Then
            Me.Close()
        End If
        txtPlayerName.Text = sPlayer
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim sCommand As String = ""

        If sKickOrBan = "kick" Then
            ' An empty or all-space duration leaves the form open and moves focus back to the box
            ' without sending anything.
            If sDuration.Trim.Length = 0 Then
                txtDuration.Focus()
                Exit Sub
            End If
            ' Double quotes in the reason become single quotes so the reason stays one quoted
            ' argument. For example, slot 3, duration 30 and the reason Say "hi" give pb_sv_kick 3
            ' 30 "Say 'hi'".
            sCommand = "pb_sv_kick " & sSlot & " " & sDuration & " """ & Replace(sReason, """", "'") & """"
        Else
            sCommand = "PB_SV_Ban " & sSlot & " """ & Replace(sReason, """", "'") & """"
        End If


        Socket_Send_Message(sCommand)
        Me.Close()
    End Sub

    Private Sub txtReason_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReason.TextChanged
        sReason = txtReason.Text
    End Sub

    Private Sub txtDuration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDuration.KeyPress
        'Filter the keypress to NUMS only and BACKSPACE.
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                ' A key that matches none of the listed cases is marked handled, so the text box
                ' drops it.
                e.Handled = True
        End Select
    End Sub

    Private Sub txtDuration_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDuration.TextChanged
        ' Clearing the box leaves sDuration empty, which the check in cmdOk_Click catches.
        sDuration = txtDuration.Text
    End Sub
End Class
