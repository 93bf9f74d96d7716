Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Members"

#End Region

#Region "Methods"

    Private Sub cmdRaLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRaLoad.Click

        ' Some variables
        Dim sPlayers As String = ""

        Dim aPlayer As Object

        Dim dRowPlayer As DataRow

        Dim sPlayer As String
        Dim iCounter As Integer = 0
        Dim iTotal As Integer = 0
        ' iMax is the index of the last column, PbKick, and must track the number of columns added
        ' below.
        Dim iMax As Integer = 12

        ' Clear the data in the data tables
        dtRaPlayers.Columns.Clear()
        ' The same dcRaPlayer column objects are added again on every load. Clearing the table
        ' first avoids duplicate columns, and a column that still belongs to a table cannot be
        ' added to it again.
        dtRaPlayers.Rows.Clear()

        ' Sort out our data columns so we can display on the data grid view
        dcRaPlayerC0.ColumnName = "Player"
        dcRaPlayerC1.ColumnName = "GUID"
        dcRaPlayerC2.ColumnName = "Enabled"
        dcRaPlayerC3.ColumnName = "Immune"
        dcRaPlayerC4.ColumnName = "NextMap"
        dcRaPlayerC5.ColumnName = "Map"
        dcRaPlayerC6.ColumnName = "FastRestart"
        dcRaPlayerC7.ColumnName = "KillCam"
        dcRaPlayerC8.ColumnName = "GameType"
        dcRaPlayerC9.ColumnName = "Kick"
        dcRaPlayerC10.ColumnName = "TempBan"
        dcRaPlayerC11.ColumnName = "Ban"
        dcRaPlayerC12.ColumnName = "PbKick"

        dcRaPlayerC0.DataType = Type.GetType("System.String")
        dcRaPlayerC1.DataType = Type.GetType("System.String")
        dcRaPlayerC2.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC3.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC4.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC5.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC6.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC7.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC8.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC9.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC10.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC11.DataType = Type.GetType("System.Boolean")
        dcRaPlayerC12.DataType = Type.GetType("System.Boolean")

        ' Add order fixes the column indexes used later for widths and for copying fields into
        ' rows.
        Dim dc As DataColumnCollection = dtRaPlayers.Columns

        dc.Add(dcRaPlayerC0)
        dc.Add(dcRaPlayerC1)
        dc.Add(dcRaPlayerC2)
        dc.Add(dcRaPlayerC3)
        dc.Add(dcRaPlayerC4)
        dc.Add(dcRaPlayerC5)
        dc.Add(dcRaPlayerC6)
        dc.Add(dcRaPlayerC7)
        dc.Add(dcRaPlayerC8)
        dc.Add(dcRaPlayerC9)
        dc.Add(dcRaPlayerC10)
        dc.Add(dcRaPlayerC11)
        dc.Add(dcRaPlayerC12)
        dc = Nothing

        ' Tell the DataGridView componant what it's DataSource is
        dgvApproverPlayers.DataSource = dtRaPlayers

        ' Lets quickly fix the compoments column width and format a little
        dgvApproverPlayers.Columns("Player").HeaderText = "Player"
        dgvApproverPlayers.Columns("GUID").HeaderText = "GUID"
        dgvApproverPlayers.Columns("Enabled").HeaderText = "Enabled"
        dgvApproverPlayers.Columns("Immune").HeaderText = "Immune"
        dgvApproverPlayers.Columns("NextMap").HeaderText = "Next Map"
        dgvApproverPlayers.Columns("Map").HeaderText = "Map"
        dgvApproverPlayers.Columns("FastRestart").HeaderText = "Fast Restart"
        dgvApproverPlayers.Columns("KillCam").HeaderText = "Kill Cam"
        dgvApproverPlayers.Columns("GameType").HeaderText = "Game Type"
        dgvApproverPlayers.Columns("Kick").HeaderText = "Kick"
        dgvApproverPlayers.Columns("TempBan").HeaderText = "Temp Ban"
        dgvApproverPlayers.Columns("Ban").HeaderText = "Ban"
        dgvApproverPlayers.Columns("PbKick").HeaderText = "PB Kick"

        dgvApproverPlayers.Columns(0).Width = 75
        dgvApproverPlayers.Columns(1).Width = 200
        dgvApproverPlayers.Columns(2).Width = 50
        dgvApproverPlayers.Columns(3).Width = 50
        dgvApproverPlayers.Columns(4).Width = 50
        dgvApproverPlayers.Columns(5).Width = 50
        dgvApproverPlayers.Columns(6).Width = 50
        dgvApproverPlayers.Columns(7).Width = 50
        dgvApproverPlayers.Columns(8).Width = 50
        dgvApproverPlayers.Columns(9).Width = 50
        dgvApproverPlayers.Columns(10).Width = 50
        dgvApproverPlayers.Columns(11).Width = 50
        dgvApproverPlayers.Columns(12).Width = 50

        ' Check to see if we have a server file loaded ...
        If sFolderServerCurrent.Length = 0 Then Exit Sub

        ' Load up the approved players file and get the vars
        sPlayers = Read_Approved_Players_File()

        ' Prepare the data in the players textbox and parse it to the players datatable
        If sPlayers = "NOFILE" Then Exit Sub

        ' Now strip it up and put it into the dtPlayers datatable ...
        Dim alPlayers() As Object = sPlayers.Split(New String() {vbCrLf}, StringSplitOptions.None)

        ' Reaching here means a server folder is set and the file exists. Otherwise the grid keeps
        ' its headers with no rows.
        ' The new-entry row is off while rows are added: with it on, Mono's grid puts its current cell
        ' on that row when the first row is added, starts a pending new row and shows it as a blank row.
        dgvApproverPlayers.AllowUserToAddRows = False
        For Each sPlayer In alPlayers

            ' Every line with fewer than 10 characters is skipped, which drops blank lines such as
            ' the one after a trailing CRLF.
            If sPlayer.Length >= 10 Then

                ' The split is on commas. A save writes 13 fields, so any more come from commas
                ' inside the player name, and the leading fields are joined back into it.
                aPlayer = sPlayer.Split(",")
                iTotal = UBound(aPlayer) - iMax
                If iTotal > 0 Then
                    aPlayer(iTotal) = String.Join(",", CType(aPlayer, String()), 0, iTotal + 1)
                    aPlayer = CType(aPlayer, String()).Skip(iTotal).ToArray
                End If

                ' UBound gives the last index, so "name,guid" gives 1.
                iTotal = UBound(aPlayer)

                If iTotal >= 1 Then

                    If aPlayer(0).ToString.Length <> 0 Then

                        ' Only a GUID of exactly 32 characters is accepted. Any other line is
                        ' dropped without a message.
                        If aPlayer(1).ToString.Length = 32 Then

                            ' Add a row to the dtPlayers datatable
                            dRowPlayer = dtRaPlayers.NewRow()

                            ' Default empty 2 upto iMax
                            For iCounter = 2 To iMax

                                ' Rights default to unchecked, so a line holding only a name and
                                ' GUID still loads. The Boolean columns accept "False" as text.
                                dRowPlayer(iCounter) = "False"

                            Next iCounter

                            ' Loop through the aThisPlayer array and add the values to dtPlayers
                            For iCounter = 0 To Math.Min(iTotal, iMax)

                                ' Fields map to columns by position: field 0 is Player, field 1 is
                                ' GUID, and fields 2 to 12 are Enabled through PbKick. A right
                                ' field must be text the Boolean column can convert, or the
                                ' assignment raises.
                                dRowPlayer(iCounter) = aPlayer(iCounter)

                            Next iCounter

                            ' Finnnished, so add the row
                            dtRaPlayers.Rows.Add(dRowPlayer)

                            ' Release the object from memory, it no longer needed as it's now a member in the datatable dtPlayers
                            dRowPlayer = Nothing

                        End If

                    End If

                End If

            End If

        Next
        dgvApproverPlayers.AllowUserToAddRows = True

    End Sub

    ''' <summary>
    ''' A double click reuses the tray menu's restore handler.
    ''' </summary>
    Private Sub NotifyIconMax_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIconMax.MouseDoubleClick

        ' We have double clicked the system tray ico
        ' Lets restore RconMax2, from system tray

        menuNotifyRestore_Click(Me, e)

    End Sub

    Private Sub chkRaEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRaEnable.CheckedChanged

    End Sub

    ''' <summary>
    ''' Click only fires on a user click, not when code sets Checked, so loading settings into the
    ''' box does not save the file again.
    ''' </summary>
    Private Sub chkRaEnable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRaEnable.Click

        ' Update T/F the RA thread
        bRaEnabled = chkRaEnable.Checked

        ' Save the file
        LCM_Settings_Save_File()

    End Sub

    Private Sub txtPlayerMessageText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlayerMessageText.KeyPress

        ' The Enter key arrives as a carriage return.
        If e.KeyChar = vbCr Then

            ' User has hit enter, so fire the send message button down
            cmdPlayerMessageSend_Click(Me, e)

            ' Don't pass the msg to the control where the key has been hit
            e.Handled = True

        End If

    End Sub

    Private Sub txtPlayerMessageText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlayerMessageText.TextChanged

    End Sub

    Private Sub txtGameTypeDmNumberOfLives_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameTypeDmNumberOfLives.TextChanged

    End Sub

    Private Sub rbLcmBindCheckerCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmBindCheckerCheck.CheckedChanged

    End Sub

    Private Sub txtSettingsAdminName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSettingsAdminName.KeyPress

    End Sub

    Private Sub txtSettingsAdminName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSettingsAdminName.LostFocus

        ' The name is saved when the box loses focus, so each keystroke does not rewrite the
        ' settings file.
        sAdminName = txtSettingsAdminName.Text
        General_Settings_Save_File()

    End Sub

    Private Sub txtSettingsAdminName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSettingsAdminName.TextChanged

    End Sub

    Private Sub chkSettingsUseAdminNameAsPrefix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettingsUseAdminNameAsPrefix.CheckedChanged

    End Sub

    ''' <summary>
    ''' Click is used rather than CheckedChanged so the settings file is only saved on a user
    ''' change.
    ''' </summary>
    Private Sub chkSettingsUseAdminNameAsPrefix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSettingsUseAdminNameAsPrefix.Click

        ' Update the settings and save to file
        bAdminNameUseAsPrefix = chkSettingsUseAdminNameAsPrefix.Checked
        General_Settings_Save_File()

    End Sub

    Private Sub chkPbListUpdates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPbListUpdates.CheckedChanged

    End Sub

    Private Sub chkLcmWhisper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmWhisper.CheckedChanged

    End Sub

    Private Sub cmdSettingsUpdatesCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsUpdatesCheck.Click

        ' The user has clicked to attempt a RconMax2 online updates check

        ' Check to see if we can check the web ...
        If bCanSeeTheWeb Then

            ' Check for newere version
            txtSettingsUpdates.Text = "Checking version..."
            ' When bCanSeeTheWeb is False the click does nothing and the text box keeps its old
            ' text.
            Updates_Check()

        End If

    End Sub

    Private Sub cmdSettingsUpdatesGet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsUpdatesGet.Click

        ' The user has clicked to attempt a RconMax2 online updates DL

        ' Open an instance of the default web-broweser with the RconMax2 download webpage address
        System.Diagnostics.Process.Start(sRconMaxDlWebAddress)

    End Sub

    Private Sub txtServerGenServerPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerGenServerPassword.TextChanged

    End Sub

    Private Sub cmdFtpClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFtpClose.Click

    End Sub

    Private Sub cmdFtpFileViewerRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFtpFileViewerRefresh.Click

        ' This is the fnc to read all the files from the local FTP folder into the Treeview

        Dim iChar As Integer = 0

        Dim sFile As String

        ' Set the text box to the folder
        txtFtpFilePath.Text = ExFTPConnection1.LocalDirectory

        ' Update the ftpclient form
        tvFtpFileViewer.Nodes.Clear()
        ' The folder path is added as the first top-level node, and files are added beside it
        ' rather than under it.
        tvFtpFileViewer.Nodes.Add(ExFTPConnection1.LocalDirectory)

        ' GetFiles lists only files directly in the folder, not subfolders.
        For Each sFile In System.IO.Directory.GetFiles(ExFTPConnection1.LocalDirectory)

            If sFile.Trim = String.Empty Then

                ' Do nothing ..."

            Else

                ' Get the current position of the \ backslash ...
                iChar = InStrRev(sFile, "\") + 1

                ' Insert them into the treeview ...
                tvFtpFileViewer.Nodes.Add(Mid(sFile, iChar))

            End If

        Next sFile

        ' Reset our file editor back to our default "logo" image
        txtFtpViewTextFile.Text = ""
        txtFtpViewTextFile.Visible = False

        picBoxFtpViewFile.Visible = True
        picBoxFtpViewFile.Image = My.Resources.maxsplash

        ' Nothing is loaded at this point, so there is nothing to save.
        cmdFtpFileViewerSave.Enabled = False

    End Sub

    Private Sub tvFtpFileViewer_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvFtpFileViewer.AfterSelect

        On Error GoTo errPROC

        Dim sFileFull As String
        Dim sFileSmall As String
        Dim sErrSource As String = "FTP After Select Pic File"
        Dim oOldImage As System.Drawing.Image = picBoxFtpViewFile.Image

        ' Reset our default
        txtFtpViewTextFile.Text = ""
        txtFtpViewTextFile.Visible = False
        cmdFtpFileViewerSave.Enabled = False

        picBoxFtpViewFile.Visible = True
        picBoxFtpViewFile.Image = My.Resources.maxsplash
        If oOldImage IsNot Nothing Then oOldImage.Dispose()

        ' Get the file meta data
        sFileSmall = e.Node.Text
        ' The path comes from the path text box, not LocalDirectory, so text typed there changes
        ' which folder is read.
        sFileFull = txtFtpFilePath.Text & "\" & sFileSmall

        ' Jump to the bit where we load a pic or text ...

        If Microsoft.VisualBasic.Strings.Right(sFileSmall, 3) = "png" Then

            ' Picture data
            picBoxFtpViewFile.Image = System.Drawing.Bitmap.FromFile(sFileFull)
            ' This comparison is case sensitive, unlike the double click handler. Bitmap.FromFile
            ' keeps the file open while the image is in use.
            picBoxFtpViewFile.Visible = True

        Else

            ' We are not doing anything with this file at the moment ...

        End If

        Exit Sub

errPROC:

        ' sFileFull is empty if the error came before it was assigned.
        Write_To_Error_Log(sErrSource, Err().Number, Err().Description & vbCrLf & "File Full Path: " & sFileFull)
        picBoxFtpViewFile.Image = My.Resources.maxsplash
        picBoxFtpViewFile.Visible = True

    End Sub

    ''' <summary>
    ''' TextChanged also fires when code sets Text. Loading a file therefore enables save, which is
    ''' why the double click handler disables it again after loading.
    ''' </summary>
    Private Sub txtFtpViewTextFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFtpViewTextFile.TextChanged

        ' Enable the file save button ...
        cmdFtpFileViewerSave.Enabled = True

    End Sub

    Private Sub tvFtpFileViewer_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvFtpFileViewer.DoubleClick

        On Error GoTo errPROC

        Dim dFileSize As Double
        Dim sFileFull As String
        Dim sFileSmall As String
        Dim sFileExt As String
        Dim sFileText As String
        Dim sFileOpenPrompt As String = "YES"
        Dim iFileCheck As Integer

        Dim sErrSource As String = "FTP Show Text File"

        Dim FileLogStream As IO.StreamReader

        sFileText = ""

        ' Get the file meta data
        sFileSmall = LCase(tvFtpFileViewer.SelectedNode.Text)
        ' The name is lowercased, so the extension tests are not case sensitive. If no node is
        ' selected, this access raises and errPROC logs it.
        sFileFull = txtFtpFilePath.Text & "\" & sFileSmall
        sFileExt = Microsoft.VisualBasic.Strings.Right(sFileSmall, 3)

        ' Jump to the bit where we load a pic or text ...
        If sFileExt = "png" Then

            ' Picture data
            Exit Sub

        Else

            ' Text data
            If sFileExt <> "txt" And sFileExt <> "log" And sFileExt <> "cfg" And sFileExt <> "use" And sFileExt <> "dat" Then

                ' Only txt, log, cfg, use and dat files are read as text. Anything else returns
                ' the view to the splash image.
                txtFtpViewTextFile.Text = ""
                txtFtpViewTextFile.Visible = False

                picBoxFtpViewFile.Visible = True
                picBoxFtpViewFile.Image = My.Resources.maxsplash

                Exit Sub

            End If

        End If

        txtFtpViewTextFile.Text = ""
        txtFtpViewTextFile.Visible = True

        picBoxFtpViewFile.Visible = False

        sErrSource = "FTP Show Text File - Check Size"

        ' Get the current file size ...
        ' Chk to see if the file is a LARGE file ...

        Dim oFileInfo As New IO.FileInfo(sFileFull)
        dFileSize = 0.0
        dFileSize = oFileInfo.Length
        oFileInfo = Nothing

        ' 1048576 is 1 MB and 1073741824 is 1 GB. Files under 1 MB open without a prompt. A
        ' 5,242,880 byte file prompts "The selected file is 5Mb.", and 1.5 MB shows as "1.5Mb.".
        Select Case dFileSize

            Case Is < 1048576

                sFileText = "Kb."
                sFileOpenPrompt = ""

            Case Is < 1073741824

                dFileSize = dFileSize / 1024.0 / 1024.0
                sFileText = "Mb."

            Case Else

                dFileSize = dFileSize / 1024.0 / 1024.0 / 1024.0
                sFileText = "Gb."

        End Select

        If sFileOpenPrompt = "YES" Then

            sFileOpenPrompt = "The selected file is " & Format(dFileSize, "0.##") & sFileText
            sFileOpenPrompt &= vbCrLf & "Are you sure you want to open it?"

            ' DefaultButton2 makes No the default answer, so pressing Enter does not open a large
            ' file.
            iFileCheck = MsgBox(sFileOpenPrompt, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, sAppName)

            If iFileCheck = vbNo Then Exit Sub

        End If

        ' Show a wait cursor
        Me.Cursor = Cursors.WaitCursor

        ' Check we are about to open a correctly formated text file ...
        sErrSource = "FTP Show Text File - Open File"

        ' Open a filestreamer so we can perform a file read
        FileLogStream = New IO.StreamReader(sFileFull)

        ' The whole file is read into memory in one go, which is the reason for the size prompt
        ' above.
        sFileText = FileLogStream.ReadToEnd()
        FileLogStream.Close()

        txtFtpViewTextFile.Text &= sFileText
        picBoxFtpViewFile.Image = Nothing

        ' Release the mouse cursor
        Me.Cursor = Cursors.Default

        ' Disable the save button until it becomes dirty again
        cmdFtpFileViewerSave.Enabled = False

        ' Give focus to the textbox
        txtFtpViewTextFile.Focus()
        ' This puts the caret at the start of the file instead of selecting all of the text.
        txtFtpViewTextFile.Select(0, 0)

        Exit Sub

errPROC:

        Write_To_Error_Log(sErrSource, Err().Number, Err().Description & vbCrLf & "File Full Path: " & sFileFull)
        ' The stream is Nothing if the failure happened before it was opened.
        If IsNothing(FileLogStream) = False Then FileLogStream.Close()
        Me.Cursor = Cursors.Default
        txtFtpViewTextFile.Visible = False
        picBoxFtpViewFile.Image = My.Resources.maxsplash
        picBoxFtpViewFile.Visible = True

    End Sub

    Private Sub cmdFtpFileViewerSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFtpFileViewerSave.Click

        On Error GoTo errPROC

        Dim sReturn As String
        Dim sFileText As String
        Dim sFileFull As String
        Dim sFileSmall As String
        Dim sFileExt As String
        Dim sFileOpenPrompt As String = "YES"
        Dim oFileToSave As IO.StreamWriter

        Dim sErrSource As String = "FTP Show Text File"

        sFileText = ""

        ' Get the file meta data
        sFileSmall = LCase(tvFtpFileViewer.SelectedNode.Text)
        ' The lowercased name is used, and because the old file is deleted first, the new file is
        ' created with a lowercase name.
        sFileFull = txtFtpFilePath.Text & "\" & sFileSmall
        sFileExt = Microsoft.VisualBasic.Strings.Right(sFileSmall, 3)

        sReturn = MsgBox("Save any changes to " & sFileSmall, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, sAppName & " - Save file")

        ' Answering No leaves the file and the save button as they were.
        If sReturn = vbNo Then Exit Sub

        ' Check to see if the file exists
        If System.IO.File.Exists(sFileFull) Then System.IO.File.Delete(sFileFull)

        ' Create a new streamwriter variable and open the file for writeing to ...
        oFileToSave = New IO.StreamWriter(sFileFull)

        ' Read out the text data from the screen into a string
        sFileText = txtFtpViewTextFile.Text

        ' Write the data out to the streamwriter
        oFileToSave.Write(sFileText)
        ' A StreamWriter built from a path alone writes UTF-8 without a byte order mark, whatever
        ' encoding the file had before.
        oFileToSave.Flush()

        ' Close the file stream
        oFileToSave.Close()

        ' Disable the file save button again
        cmdFtpFileViewerSave.Enabled = False

        Exit Sub

errPROC:

        Write_To_Error_Log(sErrSource, Err().Number, Err().Description & vbCrLf & "File Full Path: " & sFileFull)
        ' The save button stays enabled after a failure, so the user can try again.
        If IsNothing(oFileToSave) = False Then oFileToSave.Close()

    End Sub

    Private Sub cmdMessagesLoadMessageFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesLoadMessageFile.Click

        Auto_Message_Read_File()

        ' iAutoMessageTotal holds the last index, not a count. Three messages give 2, and both a
        ' missing array and a single message give 0. iAutoMessageNext is then reset so the
        ' rotation starts again at the first message.
        If sAutoMessages Is Nothing Then

            iAutoMessageTotal = 0

        Else

            iAutoMessageTotal = UBound(sAutoMessages)

        End If

        iAutoMessageNext = 0

    End Sub

    Private Sub cmdMessagesSaveMessageFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesSaveMessageFile.Click

        ' Set the text box colours back to CLEAN
        txtMessagesMessages.BackColor = MyColourDataCleanBG
        ' The colours are reset before saving, and the file is reloaded afterwards so the
        ' in-memory messages match what was written.
        txtMessagesMessages.ForeColor = MyColourDataCleanText

        ' Save the auto message file
        Auto_Message_Save_File()

        ' re-load the file back into memory and the text boxes
        cmdMessagesLoadMessageFile_Click(Me, e)

    End Sub

    Private Sub txtMessagesMessages_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessagesMessages.TextChanged

        ' Set the text box colours to dirty to warn the user
        txtMessagesMessages.BackColor = MyColourDataDirtyBG
        txtMessagesMessages.ForeColor = MyColourDataDirtyText

    End Sub

    ''' <summary>
    ''' Saving on focus loss avoids rewriting the settings file for every slider step.
    ''' </summary>
    Private Sub tbMessagesFreq_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbMessagesFreq.LostFocus

        ' Save the general settings file if we move the message ferqurncy slider
        General_Settings_Save_File()

    End Sub

    ''' <summary>
    ''' Scroll fires only on user movement. The value goes to iAutoMessageFreq here but is saved
    ''' only when the slider loses focus.
    ''' </summary>
    Private Sub tbMessagesFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMessagesFreq.Scroll

        ' Update the public var AutoMessageFreq
        iAutoMessageFreq = tbMessagesFreq.Value

        ' Update the textbox next the the slider with the value of the slider for the user ...
        txtMessagesFreq.Text = iAutoMessageFreq

    End Sub

    ''' <summary>
    ''' While auto messages are on, the slider, message text and file buttons are locked.
    ''' </summary>
    Private Sub chkMessagesEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMessagesEnabled.CheckedChanged

        ' Set the enable status
        If chkMessagesEnabled.Checked Then

            tbMessagesFreq.Enabled = False
            txtMessagesMessages.Enabled = False
            cmdMessagesLoadMessageFile.Enabled = False
            cmdMessagesSaveMessageFile.Enabled = False

        Else

            tbMessagesFreq.Enabled = True
            txtMessagesMessages.Enabled = True
            cmdMessagesLoadMessageFile.Enabled = True
            cmdMessagesSaveMessageFile.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' The file is saved only on a user click. The enabling of controls lives in CheckedChanged so
    ''' it also applies when code sets Checked.
    ''' </summary>
    Private Sub chkMessagesEnabled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMessagesEnabled.Click

        ' Set the public vars
        bAutoMessagesEnabled = chkMessagesEnabled.Checked

        ' Re-save the general settings file
        General_Settings_Save_File()

    End Sub

    Private Sub rbLcmBindCheckerBan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmBindCheckerBan.CheckedChanged

    End Sub

    Private Sub chkLcmSettingsUseTI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseTI.CheckedChanged

    End Sub

    Private Sub rbLcmSettingsCwKickTypeKick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmSettingsCwKickTypeKick.CheckedChanged

    End Sub

    Private Sub rbLcmBindCheckerOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmBindCheckerOff.CheckedChanged

    End Sub

    Private Sub rbLcmBindCheckerKick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLcmBindCheckerKick.CheckedChanged

    End Sub

    Private Sub chkLcmSettingsUseOW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLcmSettingsUseOW.CheckedChanged

    End Sub

#End Region

End Class
