' Screens keystrokes in the Team Warfare numeric text boxes and records which of those boxes the
' user has edited. Each KeyPress handler lets through digits, the minus sign and backspace. For
' those keys it sets the control's same-named flag on DC to True and repaints the box with the
' shared colours MyColourDataDirtyBG and MyColourDataDirtyText. Any other key is marked handled,
' so the box never receives it. The handlers share nothing but DC and the two colour values, and
' none of them resets a flag or colour once set.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Team Warfare (TWAR)"
    Private Sub txtGameTypeTwarBattleChatter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarBattleChatter.KeyPress
        ' The key is matched as a one-character string, so the digit cases are numeric literals
        ' tested against that string rather than character codes.
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                ' The flag is raised for any accepted key even if the text ends up unchanged, for
                ' example backspace in an empty box, so DC records an edit attempt rather than a
                ' proven change of value.
                DC.txtGameTypeTwarBattleChatter = True
                With txtGameTypeTwarBattleChatter
                    ' The colours are set in the same branch as the flag, which keeps the box's
                    ' look and its DC entry in step.
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                ' Setting Handled stops the rejected character reaching the text box, so neither
                ' DC nor the colours change for it.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same key filter and dirty marking as the battle chatter box, but for the round
    ''' limit field and its own DC flag.
    ''' </summary>
    Private Sub txtGameTypeTwarRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarRoundLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                ' Only this box's flag is set, and the other Team Warfare flags on DC keep their
                ' values.
                DC.txtGameTypeTwarRoundLimit = True
                With txtGameTypeTwarRoundLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameTypeTwarScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarScoreLimit.KeyPress
        Select Case e.KeyChar.ToString
            ' The minus sign is accepted at any position, so text such as 5-3 can be typed; the
            ' handler does not check whether the result is a valid number.
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarScoreLimit = True
                With txtGameTypeTwarScoreLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The same pattern applies to the time limit box, so the accepted keys and colours match the
    ''' other fields in this region.
    ''' </summary>
    Private Sub txtGameTypeTwarTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarTimeLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarTimeLimit = True
                With txtGameTypeTwarTimeLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The round switch field accepts negative input just like the limits, because the case list is
    ''' identical for every box here.
    ''' </summary>
    Private Sub txtGameTypeTwarRoundSwitch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarRoundSwitch.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarRoundSwitch = True
                With txtGameTypeTwarRoundSwitch
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The capture acceleration bonus, capture time and acceleration limit handlers differ only in
    ''' which control and which DC flag they touch.
    ''' </summary>
    Private Sub txtGameTypeTwarCaptureAccelBonus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarCaptureAccelBonus.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarCaptureAccelBonus = True
                With txtGameTypeTwarCaptureAccelBonus
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameTypeTwarCaptureTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarCaptureTime.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarCaptureTime = True
                With txtGameTypeTwarCaptureTime
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameTypeTwarCaptureAccelLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarCaptureAccelLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarCaptureAccelLimit = True
                With txtGameTypeTwarCaptureAccelLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The final flight respawn penalty box follows the same rule: only an accepted key marks it
    ''' dirty.
    ''' </summary>
    Private Sub txtGameTypeTwarFinalFlightFlagRespawnPenalty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarFinalFlightFlagRespawnPenalty.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarFinalFlightFlagRespawnPenalty = True
                With txtGameTypeTwarFinalFlightFlagRespawnPenalty
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The final flight time limit gets its own flag, which stays separate from the ordinary time
    ''' limit flag set earlier in this region.
    ''' </summary>
    Private Sub txtGameTypeTwarFinalFlightTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarFinalFlightTimeLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarFinalFlightTimeLimit = True
                With txtGameTypeTwarFinalFlightTimeLimit
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' In the neutral flag lock time handler, as in the others, a rejected key leaves both the text
    ''' and DC untouched.
    ''' </summary>
    Private Sub txtGameTypeTwarNeutralFlagLockTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTwarNeutralFlagLockTime.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                DC.txtGameTypeTwarNeutralFlagLockTime = True
                With txtGameTypeTwarNeutralFlagLockTime
                    .BackColor = MyColourDataDirtyBG
                    .ForeColor = MyColourDataDirtyText
                End With
            Case Else
                e.Handled = True
        End Select
    End Sub
#End Region

End Class
