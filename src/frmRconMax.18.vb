' Restricts typing in the numeric game-type setting boxes for the Tdm, Dm and Dom modes to digits,
' the minus sign and backspace. Each handler is wired by Handles to one text box's KeyPress event,
' which runs before the character reaches the box. An accepted key sets the DC member named after
' that box to True and repaints the box in the MyColourDataDirtyBG and MyColourDataDirtyText
' colours. Any other key is swallowed through e.Handled. The handlers share only DC and those two
' colour values, and they depend on no call order.
Option Explicit On

Imports MySql.Data.MySqlClient

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyChar is turned into a one-character string so that a single Select Case can test it
    ''' against the digits, "-" and vbBack.
    ''' </summary>
    Private Sub txtGameTypeTdmScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTdmScoreLimit.KeyPress
        Select Case e.KeyChar.ToString
            ' Only the pressed key is checked, not the text it produces. A minus sign can
            ' therefore land anywhere, for example "5-5" or "--". Text pasted into the box does
            ' not raise KeyPress, so any code that reads the value still has to parse it.
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypeTdmScoreLimit = True
                ' The flag and the colours change for every accepted key, including backspace in
                ' an empty box. They record that a key was let through, not that the value differs
                ' from before.
                txtGameTypeTdmScoreLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeTdmScoreLimit.ForeColor = MyColourDataDirtyText
            ' Setting Handled to True keeps the box from inserting the character. The text, the
            ' colours and the DC flag all stay as they were.
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the score-limit handler above, but sets the time-limit flag
    ''' and recolours the time-limit box.
    ''' </summary>
    Private Sub txtGameTypeTdmTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTdmTimeLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypeTdmTimeLimit = True
                txtGameTypeTdmTimeLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeTdmTimeLimit.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The accepted keys are the same as in the other handlers, so a negative or malformed delay
    ''' can still be typed here.
    ''' </summary>
    Private Sub txtGameTypeTdmWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeTdmWaveRespawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypeTdmWaveRespawnDelay = True
                txtGameTypeTdmWaveRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeTdmWaveRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' VB names ignore case, so the lowercase "dm" in the DC member spelled below refers to the
    ''' same name as a "Dm" spelling would.
    ''' </summary>
    Private Sub txtGameTypeDmNumberOfLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDmNumberOfLives.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedmNumberOfLives = True
                txtGameTypeDmNumberOfLives.BackColor = MyColourDataDirtyBG
                txtGameTypeDmNumberOfLives.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' A probability box uses the same integer-style filter. A decimal point is not in the accepted
    ''' list, so fractional values cannot be typed here.
    ''' </summary>
    Private Sub txtGameTypeDmGlobalBattleChatterProbability_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDmGlobalBattleChatterProbability.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedmGlobalBattleChatterProbability = True
                txtGameTypeDmGlobalBattleChatterProbability.BackColor = MyColourDataDirtyBG
                txtGameTypeDmGlobalBattleChatterProbability.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Backspace counts as accepted, so deleting characters also flags the box and recolours it.
    ''' </summary>
    Private Sub txtGameTypeDmPlayerRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDmPlayerRespawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedmPlayerRespawnDelay = True
                txtGameTypeDmPlayerRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeDmPlayerRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The round-limit box follows the same accept-or-swallow rule as every other handler in this
    ''' file.
    ''' </summary>
    Private Sub txtGameTypeDmRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDmRoundLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedmRoundLimit = True
                txtGameTypeDmRoundLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeDmRoundLimit.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' This is kept separate from the Tdm score-limit handler because each one sets its own DC
    ''' member and colours its own box.
    ''' </summary>
    Private Sub txtGameTypeDmScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDmScoreLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedmScoreLimit = True
                txtGameTypeDmScoreLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeDmScoreLimit.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The Dm time-limit box accepts the same keys as the Tdm time-limit box. Only the flag and the
    ''' box it repaints differ.
    ''' </summary>
    Private Sub txtGameTypeDmTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDmTimeLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedmTimeLimit = True
                txtGameTypeDmTimeLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeDmTimeLimit.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The Dm wave-respawn delay is filtered exactly like its Tdm counterpart.
    ''' </summary>
    Private Sub txtGameTypeDmWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDmWaveRespawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedmWaveRespawnDelay = True
                txtGameTypeDmWaveRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeDmWaveRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' This is the only Dom handler shown. It sets DC.txtGameTypedomNumberOfLives and recolours its
    ''' own box when a key is accepted.
    ''' </summary>
    Private Sub txtGameTypeDomNumberOfLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDomNumberOfLives.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                'Good
                DC.txtGameTypedomNumberOfLives = True
                txtGameTypeDomNumberOfLives.BackColor = MyColourDataDirtyBG
                txtGameTypeDomNumberOfLives.ForeColor = MyColourDataDirtyText
            ' Rejected keys are discarded without any message, so the user sees only that the
            ' character did not appear.
            Case Else
                'Bad Do not accept
                e.Handled = True
        End Select
    End Sub
End Class
