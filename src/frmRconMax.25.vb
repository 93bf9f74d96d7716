' Reacts to user edits on the Twar game-type settings controls of frmRconMax. Each text box
' handler filters keystrokes down to digits, the minus sign and Backspace. For an accepted key, it
' sets the Boolean named after that control on DC and repaints the control in the
' MyColourDataDirtyBG and MyColourDataDirtyText colours. The combo box handler does no filtering
' and flags its control on any selection change. Rejected keys leave both the flag and the colours
' untouched, so only keystrokes that reach the box mark it as changed.
Partial Public Class frmRconMax

    ''' <summary>
    ''' Typing "7" passes the filter and marks this box as edited; typing "a" is swallowed and
    ''' changes nothing.
    ''' </summary>
    Private Sub txtGameTypeTwarSecondaryInfluencerBonus_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarSecondaryInfluencerBonus.KeyPress
        Select Case e.KeyChar.ToString
            ' This branch is left empty on purpose, so accepted characters fall through to the
            ' marking code below. The test looks at one character at a time, so a minus sign is
            ' accepted wherever the caret is.
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                ' Setting Handled to True stops the text box from inserting the character.
                e.Handled = True
                ' Leaving here keeps a rejected key from setting the flag or recolouring the box.
                Exit Sub
        End Select

        ' Backspace reaches this line too, so deleting a digit marks the box just as typing one
        ' does.
        DC.txtGameTypeTwarSecondaryInfluencerBonus = True
        With txtGameTypeTwarSecondaryInfluencerBonus
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' SelectedIndexChanged also fires when the selection is changed from code, so setting this
    ''' list programmatically marks it as edited as well.
    ''' </summary>
    Private Sub cmbGameTypeTwarMenabled_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGameTypeTwarMenabled.SelectedIndexChanged
        DC.cmbGameTypeTwarMenabled = True
        With cmbGameTypeTwarMenabled
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' Uses the same filter-then-mark steps as the influencer bonus handler; only the flag and the
    ''' control differ.
    ''' </summary>
    Private Sub txtGameTypeTwarMartillery_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMartillery.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMartillery = True
        With txtGameTypeTwarMartillery
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' The filter does not read the field's meaning, so a minus sign is accepted here even though
    ''' the value is a time.
    ''' </summary>
    Private Sub txtGameTypeTwarMblitzriegTime_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMblitzriegTime.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMblitzriegTime = True
        With txtGameTypeTwarMblitzriegTime
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' Pasting or other edits that don't raise KeyPress pass through no filter here and set no
    ''' flag.
    ''' </summary>
    Private Sub txtGameTypeTwarMdogs_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMdogs.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMdogs = True
        With txtGameTypeTwarMdogs
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    Private Sub txtGameTypeTwarMflagCap_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMflagCap.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMflagCap = True
        With txtGameTypeTwarMflagCap
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' Each handler owns exactly one flag on DC, named after its control, so a new box needs its
    ''' own handler and its own flag.
    ''' </summary>
    Private Sub txtGameTypeTwarMkamikaze_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMkamikaze.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMkamikaze = True
        With txtGameTypeTwarMkamikaze
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    Private Sub txtGameTypeTwarMkillPlayer_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMkillPlayer.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMkillPlayer = True
        With txtGameTypeTwarMkillPlayer
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' A value typed here is not compared with the multiplier box below; each box is filtered and
    ''' flagged on its own.
    ''' </summary>
    Private Sub txtGameTypeTwarMmax_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMmax.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMmax = True
        With txtGameTypeTwarMmax
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    Private Sub txtGameTypeTwarMmaxMultiplier_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMmaxMultiplier.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMmaxMultiplier = True
        With txtGameTypeTwarMmaxMultiplier
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub
    ''' <summary>
    ''' Like the others, this handler never clears its flag or restores the normal colours, so once
    ''' set, the dirty state stays.
    ''' </summary>
    Private Sub txtGameTypeTwarMmultiplierBonus_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGameTypeTwarMmultiplierBonus.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", Chr(Keys.Back)
            Case Else
                e.Handled = True
                Exit Sub
        End Select

        DC.txtGameTypeTwarMmultiplierBonus = True
        With txtGameTypeTwarMmultiplierBonus
            .BackColor = MyColourDataDirtyBG
            .ForeColor = MyColourDataDirtyText
        End With
    End Sub

End Class
