' Handles edits to the Capture The Flag and Sabotage game-type setting controls, marking each
' changed control as dirty. Each numeric text box's KeyPress handler lets through digits, minus
' and backspace. For those keys it sets the DC field with the control's name to True and paints
' the box in the dirty colours. Any other key is swallowed through Handled, so it never reaches
' the box. The enemy carrier combo box is marked in the same way whenever its selection changes,
' and Option Strict Off is what lets the Select Case blocks compare integer cases with the key's
' text.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class frmRconMax
	Inherits System.Windows.Forms.Form

#Region "Game Type Setup - Capture The Flag"
	''' <summary>
	''' The marking runs before the key reaches the box. So a backspace in an empty box still flags
	''' the score limit as dirty, even though the text is unchanged.
	''' </summary>
	Private Sub txtGameTypeCtfScoreLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfScoreLimit.KeyPress
		Select Case eventArgs.KeyChar.ToString
			' Select Case turns the integer cases into text to compare them with the key's text, so
			' "7" matches 7, and minus and backspace match as strings.
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeCtfScoreLimit = True
				With txtGameTypeCtfScoreLimit
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				' Setting Handled to True stops the text box from taking the key. Letters, spaces
				' and other punctuation are dropped and nothing is marked.
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Only the single key is checked, not the resulting text, so a minus can land at any position,
	''' for example "5-3".
	''' </summary>
	Private Sub txtGameTypeCtfTimeLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfTimeLimit.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeCtfTimeLimit = True
				With txtGameTypeCtfTimeLimit
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' The colours are set again on every accepted key, and none of these handlers sets them back
	''' to normal.
	''' </summary>
	Private Sub txtGameTypeCtfWaveRespawnDelay_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfWaveRespawnDelay.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeCtfWaveRespawnDelay = True
				With txtGameTypeCtfWaveRespawnDelay
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Accepts the same keys and does the same marking as the other numeric boxes, using this box's
	''' own DC field.
	''' </summary>
	Private Sub txtGameTypeCtfRoundSwitch_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfRoundSwitch.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeCtfRoundSwitch = True
				With txtGameTypeCtfRoundSwitch
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' This handler has no key filter. Any change of selected index, including one made from code,
	''' sets the DC flag and the dirty colours.
	''' </summary>
	Private Sub cmbGameTypeCtfEnemyCarrier_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbGameTypeCtfEnemyCarrier.SelectedIndexChanged
		DC.cmbGameTypeCtfEnemyCarrier = True
		With cmbGameTypeCtfEnemyCarrier
			.BackColor = MyColourDataDirtyBG
			.ForeColor = MyColourDataDirtyText
		End With
	End Sub

	''' <summary>
	''' A digit, minus or backspace typed here flags the flag respawn time field in DC. Every other
	''' key is discarded.
	''' </summary>
	Private Sub txtGameTypeCtfFlagRespawnTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfFlagRespawnTime.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeCtfFlagRespawnTime = True
				With txtGameTypeCtfFlagRespawnTime
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Follows the same pattern for the idle flag return time. Accepted keys mark the box even when
	''' its value ends up unchanged.
	''' </summary>
	Private Sub txtGameTypeCtfIdleFlagReturnTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfIdleFlagReturnTime.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeCtfIdleFlagReturnTime = True
				With txtGameTypeCtfIdleFlagReturnTime
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Touch return accepts free numeric text with a minus sign, like the other boxes, and no range
	''' is enforced here.
	''' </summary>
	Private Sub txtGameTypeCtfTouchReturn_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeCtfTouchReturn.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeCtfTouchReturn = True
				With txtGameTypeCtfTouchReturn
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub
#End Region

#Region "Game Type Setup - Sabotage"
	''' <summary>
	''' The Sabotage handlers repeat the Capture The Flag pattern: keys outside digits, minus and
	''' backspace are suppressed, and accepted ones flag the matching field in DC.
	''' </summary>
	Private Sub txtGameTypeSabNumberOfLives_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabNumberOfLives.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeSabNumberOfLives = True
				With txtGameTypeSabNumberOfLives
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Only the typed characters are checked here. Nothing in this handler keeps the probability
	''' value within any range.
	''' </summary>
	Private Sub txtGameTypeSabGlobalBattleChatterProbability_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabGlobalBattleChatterProbability.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeSabGlobalBattleChatterProbability = True
				With txtGameTypeSabGlobalBattleChatterProbability
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Marks the respawn delay box dirty on each accepted key, using the same colours as every
	''' other setting.
	''' </summary>
	Private Sub txtGameTypeSabPlayerRespawnDelay_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameTypeSabPlayerRespawnDelay.KeyPress
		Select Case eventArgs.KeyChar.ToString
			Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
				DC.txtGameTypeSabPlayerRespawnDelay = True
				With txtGameTypeSabPlayerRespawnDelay
					.BackColor = MyColourDataDirtyBG
					.ForeColor = MyColourDataDirtyText
				End With
			Case Else
				eventArgs.Handled = True
		End Select
	End Sub
#End Region
End Class
