' Handles user edits on the server General sub tab and the map list, plus the help and tray menu
' actions. Numeric text boxes filter keystrokes to digits and backspace, and every edit handler
' sets a matching Boolean member of DC; the text box handlers also recolour their box with the
' dirty colours. The max and private client boxes share one calculation that keeps the public
' client box at their difference. Map_List fills lbMaps and selects its first entry. That raises
' lbMaps_SelectedIndexChanged, which shows a built-in image for a stock map or a PNG from the
' server's maps folder for any other map.
Imports System.IO

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    '++ Server Tab - General Sub Tab ++

    Private Sub txtServerGentReConnectLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenReConnectLimit.KeyPress
        ' Digits and backspace fall into the empty first case; keys that reach Case Else get
        ' e.Handled set to True, which keeps the TextBox from inserting them.
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select
        ' The flag and the dirty colours are set after the Select, so they apply on every
        ' KeyPress, including a key that was just rejected.
        DC.txtServerGentReConnectLimit = True
        txtServerGenReConnectLimit.BackColor = MyColourDataDirtyBG
        txtServerGenReConnectLimit.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServerGenMaxRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenMaxRate.KeyPress
        ' Same digit filter and dirty marking as the reconnect limit box.
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select
        DC.txtServerGenMaxRate = True
        txtServerGenMaxRate.BackColor = MyColourDataDirtyBG
        txtServerGenMaxRate.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServergenTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenTimeOut.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select
        DC.txtServergenTimeOut = True
        txtServerGenTimeOut.BackColor = MyColourDataDirtyBG
        txtServerGenTimeOut.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServergenConnectTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenConnectTimeOut.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select
        DC.txtServergenConnectTimeOut = True
        txtServerGenConnectTimeOut.BackColor = MyColourDataDirtyBG
        txtServerGenConnectTimeOut.ForeColor = MyColourDataDirtyText
    End Sub

    Private Sub txtServerGentTempBanDuration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGentTempBanDuration.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select
        DC.txtServerGentTempBanDuration = True
        txtServerGentTempBanDuration.BackColor = MyColourDataDirtyBG
        txtServerGentTempBanDuration.ForeColor = MyColourDataDirtyText
    End Sub

    ''' <summary>
    ''' All four friendly fire options set the one rbServerGenFriendlyFire flag, so the flag records
    ''' that the group changed, not which option was chosen.
    ''' </summary>
    Private Sub rbServerGenFriendlyFireOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerGenFriendlyFireOff.Click
        DC.rbServerGenFriendlyFire = True
    End Sub

    Private Sub rbServerGenFriendlyFireNormal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerGenFriendlyFireNormal.Click
        DC.rbServerGenFriendlyFire = True
    End Sub

    Private Sub rbServerGenFriendlyFireReflective_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerGenFriendlyFireReflective.Click
        DC.rbServerGenFriendlyFire = True
    End Sub

    Private Sub rbServerGenFriendlyFileShared_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerGenFriendlyFileShared.Click
        DC.rbServerGenFriendlyFire = True
    End Sub

    ''' <summary>
    ''' The three spectate options likewise share the single rbServerGenSpectate flag.
    ''' </summary>
    Private Sub rbServerGenSpectateOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerGenSpectateOff.Click
        DC.rbServerGenSpectate = True
    End Sub

    Private Sub rbServerGenSpectateFree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerGenSpectateFree.Click
        DC.rbServerGenSpectate = True
    End Sub

    Private Sub rbServerGenSpectateTeam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerGenSpectateTeam.Click
        DC.rbServerGenSpectate = True
    End Sub

    Private Sub txtServerGenMaxClients_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenMaxClients.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select
        DC.txtServerGenMaxClients = True
        txtServerGenMaxClients.BackColor = MyColourDataDirtyBG
        txtServerGenMaxClients.ForeColor = MyColourDataDirtyText
    End Sub

    ''' <summary>
    ''' Public clients are recomputed whenever the max box text changes, whether typed or set from
    ''' code. For example, max 18 and private 4 give 14, and an empty or non-numeric text in either
    ''' box gives 0.
    ''' </summary>
    Private Sub txtServerGenMaxClients_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerGenMaxClients.TextChanged
        ' And evaluates both IsNumeric calls; the CDbl conversions below run only once both texts
        ' are numeric.
        If IsNumeric(txtServerGenMaxClients.Text) And IsNumeric(txtServerGenPrivateClients.Text) Then
            ' When private is equal to or greater than max, the difference is zero or below.
            ' Public is then shown as 0.
            If CDbl(txtServerGenMaxClients.Text) - CDbl(txtServerGenPrivateClients.Text) > 0 Then
                ' The Double difference is converted implicitly to the Text string, so 18 - 4
                ' shows as "14".
                txtServerGenPublicClients.Text = CDbl(txtServerGenMaxClients.Text) - CDbl(txtServerGenPrivateClients.Text)
            Else
                txtServerGenPublicClients.Text = 0
            End If
        Else
            txtServerGenPublicClients.Text = 0
        End If
    End Sub

    Private Sub txtServerGenPrivateClients_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerGenPrivateClients.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
            Case Else
                e.Handled = True
        End Select
        DC.txtServerGenPrivateClients = True
        txtServerGenPrivateClients.BackColor = MyColourDataDirtyBG
        txtServerGenPrivateClients.ForeColor = MyColourDataDirtyText
    End Sub

    ''' <summary>
    ''' Same calculation as txtServerGenMaxClients_TextChanged, so a change in either box keeps the
    ''' public count current; the two copies have to stay identical.
    ''' </summary>
    Private Sub txtServerGenPrivateClients_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerGenPrivateClients.TextChanged
        If IsNumeric(txtServerGenMaxClients.Text) And IsNumeric(txtServerGenPrivateClients.Text) Then
            If CDbl(txtServerGenMaxClients.Text) - CDbl(txtServerGenPrivateClients.Text) > 0 Then
                txtServerGenPublicClients.Text = CDbl(txtServerGenMaxClients.Text) - CDbl(txtServerGenPrivateClients.Text)
            Else
                txtServerGenPublicClients.Text = 0
            End If
        Else
            txtServerGenPublicClients.Text = 0
        End If
    End Sub

    Private Sub chkServerGenAllowAnonymous_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenAllowAnonymous.Click
        DC.chkServerGenAllowAnonymous = True
    End Sub

    Private Sub chkServerGenDisableClientConsole_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenDisableClientConsole.Click
        DC.chkServerGenDisableClientConsole = True
    End Sub

    Private Sub chkServerGenFloodProtect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenFloodProtect.Click
        DC.chkServerGenFloodProtect = True
    End Sub

    Private Sub chkServerGenAllowKillCam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenAllowKillCam.Click
        DC.chkServerGenAllowKillCam = True
    End Sub

    Private Sub chkServerGenPure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenPure.Click
        DC.chkServerGenPure = True
    End Sub

    Private Sub chkServerGenTeamBalance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenTeamBalance.Click
        DC.chkServerGenTeamBalance = True
    End Sub

    Private Sub chkServerGenVoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenVoice.Click
        DC.chkServerGenVoice = True
    End Sub

    ''' <summary>
    ''' Unlike the Click handlers, this also fires when the selected index is changed from code.
    ''' </summary>
    Private Sub cmbServerGenVoiceQuality_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbServerGenVoiceQuality.SelectedIndexChanged
        DC.cmbServerGenVoiceQuality = True
    End Sub

    Private Sub chkServerGenAllowVote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerGenAllowVote.Click
        DC.chkServerGenAllowVote = True
    End Sub

    Private Sub cmdSystemAdminMessageClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSystemAdminMessageClear.Click
        lbAdminMessages.Items.Clear()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpRegister.Click
        ' Process.Start hands the address to the shell, which opens it with the default handler
        ' for that kind of address.
        System.Diagnostics.Process.Start(sRconMAXRegisterWebAddress)
    End Sub

    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpDonate.Click
        System.Diagnostics.Process.Start(sRconMAXDonationsWebAddress)
    End Sub

    Private Sub WikiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpWiki.Click
        System.Diagnostics.Process.Start(sRconMaxWikiWebAddress)
    End Sub

    Private Sub cmdSettingsRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsRegister.Click
        ' Forwards to the Help menu handler with the form as sender; that handler ignores both of
        ' its arguments.
        RegisterToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub menuNotifyExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuNotifyExit.Click
        ' Reuses the File menu exit handler, so both exit commands take the same path.
        menuFileExit_Click(Me, e)
    End Sub

    Private Sub menuNotifyWiki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuNotifyWiki.Click
        WikiToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub menuHelpForum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpForum.Click
        System.Diagnostics.Process.Start(sRconMaxWebAddress)
    End Sub

    Private Sub menuNotifyForum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuNotifyForum.Click
        menuHelpForum_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Minimizing also hides the form, which takes it off the taskbar; menuNotifyRestore_Click
    ''' makes it visible again.
    ''' </summary>
    Private Sub frmRconMax_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The restore steps run only for a minimized form; the position check below runs either way.
    ''' </summary>
    Private Sub menuNotifyRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuNotifyRestore.Click
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = True
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        End If
        ' A form whose top edge is above the screen is moved to the top-left corner and shrunk to
        ' its minimum size, so its title bar is back in reach.
        If Me.Top < 0 Then
            Me.Top = 0
            Me.Left = 0
            Me.Width = Me.MinimumSize.Width
            Me.Height = Me.MinimumSize.Height
        End If
    End Sub

    Private Sub cmdMapsStock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMapsStock.Click
        Map_List("stock")
    End Sub

    ''' <summary>
    ''' sShowWhat is "stock", "custom" or "both"; any other value leaves only the Unknown Map entry
    ''' in the list.
    ''' </summary>
    Private Sub Map_List(ByVal sShowWhat As String)
        lbMaps.Items.Clear()
        If sShowWhat = "stock" Or sShowWhat = "both" Then
            ' Names are padded to 13 characters so the " - (" parts line up; the longest name
            ' here, Roundhouse, has 10. lbMaps_SelectedIndexChanged later reads the map id back
            ' out of the brackets.
            lbMaps.Items.Add("Castle".PadRight(13, " "c) & " - (mp_castle)")
            lbMaps.Items.Add("Upheaval".PadRight(13, " "c) & " - (mp_suburban)")
            lbMaps.Items.Add("Clifside".PadRight(13, " "c) & " - (mp_shrine)")
            lbMaps.Items.Add("Seelow".PadRight(13, " "c) & " - (mp_seelow)")
            lbMaps.Items.Add("Outskirts".PadRight(13, " "c) & " - (mp_outskirts)")
            lbMaps.Items.Add("Hangar".PadRight(13, " "c) & " - (mp_hangar)")
            lbMaps.Items.Add("Downfall".PadRight(13, " "c) & " - (mp_downfall)")
            lbMaps.Items.Add("Dome".PadRight(13, " "c) & " - (mp_dome)")
            lbMaps.Items.Add("Courtyard".PadRight(13, " "c) & " - (mp_courtyard)")
            lbMaps.Items.Add("Asylum".PadRight(13, " "c) & " - (mp_asylum)")
            lbMaps.Items.Add("Airfield".PadRight(13, " "c) & " - (mp_airfield)")
            lbMaps.Items.Add("Roundhouse".PadRight(13, " "c) & " - (mp_roundhouse)")
            lbMaps.Items.Add("Makin".PadRight(13, " "c) & " - (mp_makin)")
        End If
        ' In "both" mode Unknown Map goes between the stock and custom entries; in every other
        ' mode it is added last.
        If sShowWhat = "both" Then
            lbMaps.Items.Add("Unknown Map".PadRight(13, " "c) & " - (xx)")
            Read_Custom_Map_File()
        End If
        If sShowWhat = "custom" Then
            Read_Custom_Map_File()
        End If
        If sShowWhat = "both" Then
            ' nothing to do
        Else
            lbMaps.Items.Add("Unknown Map".PadRight(13, " "c) & " - (xx)")
        End If
        ' Unknown Map is added on every path, so index 0 always exists. Clear leaves no selection,
        ' so setting index 0 raises lbMaps_SelectedIndexChanged and shows that entry's image.
        lbMaps.SelectedIndex = 0
    End Sub

    Private Sub lbMaps_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbMaps.SelectedIndexChanged
        Dim iPos As Integer
        Dim sMapFile As String = ""
        ' With no selection there is no item to read a map id from, so the handler returns and
        ' leaves the picture as it was.
        If lbMaps.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' The id is the text after the first "(" with ")" removed: "Castle        - (mp_castle)"
        ' gives "mp_castle" and "Unknown Map   - (xx)" gives "xx". Lowercasing lets the cases
        ' below match whatever casing the entries use. If there is no "(", InStr returns 0 and Mid
        ' from position 1 keeps the whole string.
        sMapFile = LCase(lbMaps.SelectedItem.ToString)
        iPos = InStr(sMapFile, "(")
        sMapFile = Mid(sMapFile, iPos + 1)
        sMapFile = sMapFile.ToString.Replace(")", "")

        pbMapsMap.Show()
        ' Stock ids use images compiled into the resources; any other id, including xx, is looked
        ' up as a PNG file.
        Select Case sMapFile
            Case "mp_airfield"
                pbMapsMap.Image = My.Resources.mp_airfield
            Case "mp_asylum"
                pbMapsMap.Image = My.Resources.mp_asylum
            Case "mp_castle"
                pbMapsMap.Image = My.Resources.mp_castle
            Case "mp_courtyard"
                pbMapsMap.Image = My.Resources.mp_courtyard
            Case "mp_dome"
                pbMapsMap.Image = My.Resources.mp_dome
            Case "mp_downfall"
                pbMapsMap.Image = My.Resources.mp_downfall
            Case "mp_hangar"
                pbMapsMap.Image = My.Resources.mp_hangar
            Case "mp_makin"
                pbMapsMap.Image = My.Resources.mp_makin
            Case "mp_outskirts"
                pbMapsMap.Image = My.Resources.mp_outskirts
            Case "mp_roundhouse"
                pbMapsMap.Image = My.Resources.mp_roundhouse
            Case "mp_seelow"
                pbMapsMap.Image = My.Resources.mp_seelow
            Case "mp_shrine"
                pbMapsMap.Image = My.Resources.mp_shrine
            Case "mp_suburban"
                pbMapsMap.Image = My.Resources.mp_suburban
            Case Else
                sMapFile = sMapFile & ".png"
                ' The path appends "maps\" directly, so sFolderServerCurrent must end with a
                ' backslash; for example, xx is looked for as maps\xx.png. Custom images are
                ' stretched to fit the box.
                If File.Exists(sFolderServerCurrent & "maps\" & sMapFile) Then
                    pbMapsMap.SizeMode = PictureBoxSizeMode.StretchImage
                    ' A file URL, as Mono's immediate load (WaitOnLoad) reads a plain path without mapping its backslashes.
                    pbMapsMap.ImageLocation = New Uri(sFolderServerCurrent & "maps\" & sMapFile).AbsoluteUri
                Else
                    ' Clearing ImageLocation drops the location set for an earlier custom map
                    ' before the unknown map resource is shown.
                    pbMapsMap.ImageLocation = Nothing
                    pbMapsMap.Image = My.Resources.unknownmap
                End If
        End Select
    End Sub

End Class
