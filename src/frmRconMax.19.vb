Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters typing in the Dom battle chatter probability box. Digits, the minus sign and
    ''' backspace reach the text box, and any of them marks the field as edited. Every other handler
    ''' in this class repeats this pattern for its own box and its own flag.
    ''' </summary>
    Private Sub txtGameTypeDomGlobalBattleChatterProbability_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDomGlobalBattleChatterProbability.KeyPress
        ' e.KeyChar is compared against one-character strings, so each Case value matches exactly
        ' the single character typed.
        Select Case e.KeyChar
            ' Backspace is listed so that deleting still works. Any other character, including
            ' Enter or a space, falls through to Case Else.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                ' The flag is set on the keystroke itself, not on a real change to the text, so
                ' backspace in an empty box still marks the field as edited. Nothing in these
                ' handlers sets it back to False.
                DC.txtGameTypedomGlobalBattleChatterProbability = True
                ' The background and text colours change together, so the box looks edited exactly
                ' when its flag has just been set.
                txtGameTypeDomGlobalBattleChatterProbability.BackColor = MyColourDataDirtyBG
                txtGameTypeDomGlobalBattleChatterProbability.ForeColor = MyColourDataDirtyText
            Case Else
                ' Setting Handled to True makes Windows Forms drop the character. Typing "a"
                ' leaves the text unchanged and touches neither the flag nor the colours.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Dom player respawn delay box. An accepted key sets only this box's flag
    ''' on DC, never another field's.
    ''' </summary>
    Private Sub txtGameTypeDomPlayerRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDomPlayerRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                ' The DC member is spelled "dom" while the control is spelled "Dom"; Visual Basic
                ' ignores case, so both names resolve as written.
                DC.txtGameTypedomPlayerRespawnDelay = True
                txtGameTypeDomPlayerRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeDomPlayerRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Dom round limit box. Typing "7" sets DC.txtGameTypedomRoundLimit and
    ''' colours the box, while "x" is discarded.
    ''' </summary>
    Private Sub txtGameTypeDomRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDomRoundLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypedomRoundLimit = True
                txtGameTypeDomRoundLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeDomRoundLimit.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Dom score limit box, with its own DC flag.
    ''' </summary>
    Private Sub txtGameTypeDomScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDomScoreLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypedomScoreLimit = True
                txtGameTypeDomScoreLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeDomScoreLimit.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Dom time limit box. A leading "-" is accepted here like any digit.
    ''' </summary>
    Private Sub txtGameTypeDomTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDomTimeLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypedomTimeLimit = True
                txtGameTypeDomTimeLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeDomTimeLimit.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Dom wave respawn delay box, ending the Dom group.
    ''' </summary>
    Private Sub txtGameTypeDomWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeDomWaveRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypedomWaveRespawnDelay = True
                txtGameTypeDomWaveRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeDomWaveRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The Koth handlers start here and use the same rule. Typing "3" into the lives box sets
    ''' DC.txtGameTypeKothNumberOfLives, and a letter is dropped.
    ''' </summary>
    Private Sub txtGameTypeKothNumberOfLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeKothNumberOfLives.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                ' Here the DC member uses "Koth" with the same casing as the control.
                DC.txtGameTypeKothNumberOfLives = True
                txtGameTypeKothNumberOfLives.BackColor = MyColourDataDirtyBG
                txtGameTypeKothNumberOfLives.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Koth battle chatter probability box, separate from the Dom box above.
    ''' </summary>
    Private Sub txtGameTypeKothGlobalBattleChatterProbability_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeKothGlobalBattleChatterProbability.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypeKothGlobalBattleChatterProbability = True
                txtGameTypeKothGlobalBattleChatterProbability.BackColor = MyColourDataDirtyBG
                txtGameTypeKothGlobalBattleChatterProbability.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Koth player respawn delay box.
    ''' </summary>
    Private Sub txtGameTypeKothPlayerRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeKothPlayerRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypeKothPlayerRespawnDelay = True
                txtGameTypeKothPlayerRespawnDelay.BackColor = MyColourDataDirtyBG
                txtGameTypeKothPlayerRespawnDelay.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Koth round limit box; backspace marks it as edited too.
    ''' </summary>
    Private Sub txtGameTypeKothRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeKothRoundLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypeKothRoundLimit = True
                txtGameTypeKothRoundLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeKothRoundLimit.ForeColor = MyColourDataDirtyText
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the Koth score limit box, the last handler in this class.
    ''' </summary>
    Private Sub txtGameTypeKothScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeKothScoreLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                DC.txtGameTypeKothScoreLimit = True
                txtGameTypeKothScoreLimit.BackColor = MyColourDataDirtyBG
                txtGameTypeKothScoreLimit.ForeColor = MyColourDataDirtyText
            Case Else
                ' As in every handler, a rejected key leaves the box's flag and colours as they
                ' were.
                e.Handled = True
        End Select
    End Sub
End Class
