' Reads and writes the per-server text files that hold settings, auto messages, quick messages,
' word lists, approved players and logs, and writes new server definition files. Each read routine
' parses a file into module-level globals and pushes the values into controls on frmRconMax and
' frmPlayerMessages. Each save routine rebuilds a file from globals or control text, deleting any
' existing copy first. Settings files are key=value lines split on carriage returns, while quick
' message and map files use pipe-delimited fields. File names are built by appending straight onto
' folder globals such as sFolderServerCurrent, so those must be set, ending in a path separator,
' before any call here.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Globalization

Module modFiles

  ''' <summary>
  ''' Loads auto_message.txt into the messages text box and into sAutoMessages. A line of exactly
  ''' "-----" ends the list of active messages: lines from it onward are shown in the box but are
  ''' not sent. Lines shorter than 4 characters are dropped from both. Example: the lines "Hello
  ''' all", "Visit us", "-----", "Old note" and "ab" give sAutoMessages the first two lines, while
  ''' the box shows the first four. If the file is missing, the globals and the box are left
  ''' unchanged.
  ''' </summary>
  Public Sub Auto_Message_Read_File()
    Dim sFileName As String
    Dim sItem() As Object
    Dim NotFirstItem As Boolean
    sFileName = sFolderServerCurrent & "auto_message.txt"
    Dim sFileContents As String
    Dim sNewStringFiltered As String
    sFileContents = ""
    sNewStringFiltered = ""
    NotFirstItem = True
    Dim objItem As String
    objItem = ""
    If System.IO.File.Exists(sFileName) Then
      Dim objReader As New System.IO.StreamReader(sFileName) ' Open the file
      ' Splitting on carriage return alone leaves each line after the first starting with the line
      ' feed of its CRLF pair, which the Replace calls below remove.
      sItem = objReader.ReadToEnd.Split(Chr(13))
      objReader.Close()
      objReader.Dispose()
      For Each sLine As String In sItem  ' Loop thru all the items in the array
        If Not sLine Is Nothing Then  ' Lets dump null entries
          objItem = sLine.ToString.Replace(Chr(13), "").Replace(Chr(10), "").Replace(Chr(13) & Chr(10), "")
          ' Blank lines and stray fragments are below 4 characters, while the 5-character
          ' separator still passes this check.
          If objItem.Length >= 4 Then
            ' The flag is cleared before the line is added, so the separator itself is excluded
            ' from the active messages, and it is never set back for the rest of the file.
            If objItem = "-----" Then
              NotFirstItem = False
            End If
            If NotFirstItem Then
              ' Once one kept line (at least 4 characters) has been added, the length is always
              ' over 1, so this adds a CRLF between lines but not before the first.
              If sFileContents.Length > 1 Then
                sFileContents = sFileContents & vbCrLf
              End If
              sFileContents = sFileContents & objItem
            End If
            If sNewStringFiltered.Length > 1 Then
              sNewStringFiltered = sNewStringFiltered & vbCrLf
            End If
            sNewStringFiltered = sNewStringFiltered & objItem
          End If
        End If
      Next
      ' The box gets every kept line, including the separator and what follows it, so saving the
      ' box writes back the whole file.
      frmRconMax.txtMessagesMessages.Text = sNewStringFiltered
      ' The active messages are joined with CRLF, so splitting on carriage return leaves a leading
      ' line feed on every element after the first.
      sAutoMessages = sFileContents.Split(Chr(13))
      frmRconMax.txtMessagesMessages.BackColor = MyColourDataCleanBG
      frmRconMax.txtMessagesMessages.ForeColor = MyColourDataCleanText
    End If

  End Sub

  ''' <summary>
  ''' Writes the messages text box verbatim to auto_message.txt, so the file can be reloaded and
  ''' filtered again by Auto_Message_Read_File. There is no error handler, so I/O exceptions reach
  ''' the caller.
  ''' </summary>
  Public Sub Auto_Message_Save_File()
    Dim sFileName As String
    sFileName = sFolderServerCurrent & "auto_message.txt"
    Dim sFileContents As String
    sFileContents = ""
    sFileContents = frmRconMax.txtMessagesMessages.Text
    ' Removing the old file first means the result holds exactly the box text, with nothing left
    ' over from a longer earlier version.
    If System.IO.File.Exists(sFileName) = True Then
      System.IO.File.Delete(sFileName)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileContents)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
  End Sub
  ''' <summary>
  ''' Writes the four general settings as key=value lines, with booleans as 1 or 0, using the keys
  ''' General_Settings_Read_File looks for.
  ''' </summary>
  Public Sub General_Settings_Save_File()
    Dim sFileName As String
    sFileName = sFolderServerCurrent & "general_settings.txt"
    Dim sFileContents As String
    Dim Counter As Integer
    sFileContents = ""
    Counter = 0

    sFileContents = "adminname=" & sAdminName & vbCrLf
    If bAdminNameUseAsPrefix = True Then
      sFileContents = sFileContents & "useasprefix=1" & vbCrLf
    Else
      sFileContents = sFileContents & "useasprefix=0" & vbCrLf
    End If
    If bAutoMessagesEnabled = True Then
      sFileContents = sFileContents & "automessages=1" & vbCrLf
    Else
      sFileContents = sFileContents & "automessages=0" & vbCrLf
    End If
    sFileContents = sFileContents & "automessagesfreq=" & iAutoMessageFreq & vbCrLf

    If System.IO.File.Exists(sFileName) = True Then
      System.IO.File.Delete(sFileName)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileContents)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
  End Sub
  ''' <summary>
  ''' Parses general_settings.txt, setting each recognised key's global and the matching control.
  ''' Keys are matched after lowercasing, and unknown keys are ignored. If the file is missing, only
  ''' iLcmMyPort is reset to 0 and everything else keeps its current value.
  ''' </summary>
  Public Sub General_Settings_Read_File()
    Dim sFileName As String
    Dim sItem() As Object
    sFileName = sFolderServerCurrent & "general_settings.txt"
    Dim sItemDetails() As Object
    Dim sItemType As String
    sItemType = ""
    Dim objReader As StreamReader
    Dim sItemType2 As String
    Dim sItemValue As String
    Dim sItemType2Upper As String
    sItemType2 = ""
    sItemType2Upper = ""
    sItemValue = ""
    ' This early exit leaves the general settings at whatever values they already hold.
    If System.IO.File.Exists(sFileName) = False Then
      iLcmMyPort = 0
      Exit Sub
    End If
    objReader = New StreamReader(sFileName) ' Open the file
    ' Because the split is on carriage return, the line feed of each CRLF ends up at the start of
    ' the next key, which the Replace calls on the key strip off.
    sItem = objReader.ReadToEnd.Split(Chr(13))
    objReader.Close()
    objReader.Dispose()
    For Each objItem As String In sItem  ' Loop thru all the items in the array
      ' Only the part before the second "=" is used as the value. For example, "adminname=Bob=X"
      ' sets sAdminName to "Bob". A non-blank line with no "=" has no element 1, and indexing it
      ' below throws with no handler in this routine.
      sItemDetails = objItem.Split(Chr(61))
      sItemType = LCase(sItemDetails(0)).Replace(vbLf, "").Replace(vbCr, "").Replace(Chr(13) & Chr(10), "")
      ' A file that ends in CRLF yields a final element holding only a line feed, and this skips
      ' it.
      If sItemType = "" Then Continue For
      sItemType2 = LCase(sItemDetails(1))
      sItemType2Upper = UCase(sItemDetails(1))
      sItemValue = sItemDetails(1)
      Select Case sItemType
        Case "adminname"
          If sItemValue Is Nothing Then
            sItemValue = ""
          End If
          sAdminName = sItemValue
          frmRconMax.txtSettingsAdminName.Text = sAdminName
        Case "useasprefix"
          ' Only exactly "1" turns the flag on. Any other value, including "true", turns it off.
          If sItemType2 = "1" Then
            bAdminNameUseAsPrefix = True
          Else
            bAdminNameUseAsPrefix = False
          End If
          frmRconMax.chkSettingsUseAdminNameAsPrefix.Checked = bAdminNameUseAsPrefix
        Case "automessages"
          If sItemType2 = "1" Then
            bAutoMessagesEnabled = True
          Else
            bAutoMessagesEnabled = False
          End If
          frmRconMax.chkMessagesEnabled.Checked = bAutoMessagesEnabled
        Case "automessagesfreq"
          If sItemValue Is Nothing Then
            sItemValue = ""
          End If
          ' Values are kept within 0 to 300 before they reach the trackbar, with 300 used for
          ' anything invalid. Examples: "60" gives 60, "450" is capped to 300, "-5" becomes 300
          ' (not 0), and "abc" becomes 300. CInt rounds fractional text, so "12.6" gives 13.
          If IsNumeric(sItemValue) Then
            iAutoMessageFreq = CInt(sItemValue)
            If iAutoMessageFreq > 300 Then iAutoMessageFreq = 300
            If iAutoMessageFreq < 0 Then iAutoMessageFreq = 300
          Else
            iAutoMessageFreq = 300    ' Set to default
          End If
          ' Under Option Strict Off the Integer is converted to text implicitly for the text box.
          frmRconMax.txtMessagesFreq.Text = iAutoMessageFreq
          frmRconMax.tbMessagesFreq.Value = iAutoMessageFreq
      End Select
    Next

  End Sub

  ''' <summary>
  ''' Returns the full text of approved_players.txt when it exists, or "NOFILE" when it does not. An
  ''' existing but empty file returns the empty string, not "NOFILE", because the early Return
  ''' happens before the length check.
  ''' </summary>
  Function Read_Approved_Players_File() As Object
    Dim sFileName As String
    sFileName = sFolderServerCurrent & "approved_players.txt"
    Dim sFileContents As String
    sFileContents = ""
    Dim objReader As System.IO.StreamReader
    If System.IO.File.Exists(sFileName) = True Then
      objReader = New StreamReader(sFileName) ' Open the file
      sFileContents = objReader.ReadToEnd
      objReader.Close()
      objReader.Dispose()
      Return sFileContents
    End If
    ' This is reached only when the file is missing. sFileContents is then still the empty string,
    ' so execution falls through to the final "NOFILE".
    If sFileContents Is Nothing Then
      Return "NOFILE"
    End If
    If sFileContents.Length > 0 Then
      Return sFileContents
    End If
    Return "NOFILE"
  End Function

  ''' <summary>
  ''' Replaces approved_players.txt with sFileData and returns "OK". There is no error handler, so a
  ''' failed delete or write throws to the caller instead of returning a status.
  ''' </summary>
  Function Save_Approved_Players_File(sFileData As String) As Object
    Dim sFileName As String
    sFileName = sFolderServerCurrent & "approved_players.txt"
    Dim sNewString As String
    sNewString = "ERROR"
    If System.IO.File.Exists(sFileName) = True Then
      System.IO.File.Delete(sFileName)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileData)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
    sNewString = "OK"
    Return sNewString
  End Function

  ''' <summary>
  ''' Returns the text of bad.txt when sFileType is exactly "bad", and of good.txt for any other
  ''' value. The match is case-sensitive, so "Bad" reads good.txt. A missing file returns "NO WORD
  ''' LIST". Any runtime error is logged, shown in a message box, and returns "ERROR".
  ''' </summary>
  Function Read_Word_File(sFileType As String) As Object
    Dim sFunctionName As String
    sFunctionName = "Read Word File"
    Dim sMessage As String
    sMessage = ""
    Dim sAdditionalInfo As String
    sAdditionalInfo = ""
    Dim sFileName As String
    sFileName = sFolderServerCurrent
    Dim sFileContents As String
    sFileContents = ""
    Dim objReader As System.IO.StreamReader
    On Error GoTo ErrorHandler
    If sFileType = "bad" Then
      sFileName = sFileName & "bad.txt"
    Else
      sFileName = sFileName & "good.txt"
    End If
    If System.IO.File.Exists(sFileName) = True Then
      objReader = New StreamReader(sFileName) ' Open the file
      sFileContents = objReader.ReadToEnd
      objReader.Close()
      objReader.Dispose()
      Return sFileContents
    End If
    ' This Return keeps normal execution from falling into the handler label below, which On Error
    ' reaches only on a failure.
    Return "NO WORD LIST"
ErrorHandler:
    ' Error occured.
    sMessage = "ERROR - " & Err.Number & " " & Err.Description
    Write_To_Error_Log(sFunctionName, sMessage, sAdditionalInfo)
    Dim iError As Integer
    iError = Err.Number
    sMessage = "There was an error during the " & sFunctionName & " process."
    sMessage = sMessage & vbCrLf & "If it persists please check the " & sAppName & " Wiki for help"
    sMessage = sMessage & vbCrLf & "You may also go to the support " & sAppName & " forum for help."
    MsgBox(sMessage, MsgBoxStyle.Exclamation, sAppName)
    Return "ERROR"
  End Function

  ''' <summary>
  ''' Replaces bad.txt or good.txt using the same "bad" test as Read_Word_File. It returns "OK", or
  ''' "ERROR" on any failure, without logging or a message box.
  ''' </summary>
  Function Save_Word_File(sFileType As String, sFileData As String) As Object
    On Error GoTo ErrorHandler
    Dim sFileName As String
    sFileName = sFolderServerCurrent
    If sFileType = "bad" Then
      sFileName = sFileName & "bad.txt"
    Else
      sFileName = sFileName & "good.txt"
    End If
    If System.IO.File.Exists(sFileName) = True Then
      System.IO.File.Delete(sFileName)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileData)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
    Return "OK"
ErrorHandler:
    Dim ErrObj As ErrObject
    ErrObj = Err()
    Return "ERROR"
  End Function

  ''' <summary>
  ''' Has two modes. With bCleanUp set, it deletes both the current log and its ".old" copy and
  ''' returns "OK". Otherwise it rotates the log at most once per 15-minute window, trims the chat
  ''' grid, and returns "RENAMEOK". Calls inside the window return "OK" without doing anything. Any
  ''' error clears Err and returns "ERROR". dPbuconFileLastDelete is then not updated, so the next
  ''' call tries again.
  ''' </summary>
  Public Function Delete_PBucon_Log_File(bCleanUp As Boolean) As Object
    On Error GoTo ErrorHandler
    Dim sReturnValue As String
    sReturnValue = ""
    If bCleanUp = True Then
      If System.IO.File.Exists(sFolderServerCurrent & sFilePbuconLOG) Then
        System.IO.File.Delete(sFolderServerCurrent & sFilePbuconLOG)
      End If
      If System.IO.File.Exists(sFolderServerCurrent & sFilePbuconLOG & ".old") Then
        System.IO.File.Delete(sFolderServerCurrent & sFilePbuconLOG & ".old")
      End If
      sReturnValue = "OK"
    Else
      ' DateDiff counts minute boundaries crossed, not elapsed time. A last delete at hh:00:59 and
      ' a call at hh:15:00 count as 15, so rotation proceeds after just over 14 minutes.
      If DateDiff(DateInterval.Minute, dPbuconFileLastDelete, Now) < 15 Then
        Return "OK"
      End If
      If frmRconMax.dgvLcmChatData.Rows.Count > iLcmDataGridMaxRows Then
        ' Removes rows from the top of the grid until the count equals the limit. Example: 1050
        ' rows with a limit of 1000 removes 50 rows.
        Do While frmRconMax.dgvLcmChatData.Rows.Count > iLcmDataGridMaxRows
          frmRconMax.dgvLcmChatData.Rows.RemoveAt(0)
        Loop
      End If
      ' The old copy must be deleted before the Move, because File.Move throws when the
      ' destination file already exists.
      If System.IO.File.Exists(sFolderServerCurrent & sFilePbuconLOG & ".old") Then
        System.IO.File.Delete(sFolderServerCurrent & sFilePbuconLOG & ".old")
      End If
      If System.IO.File.Exists(sFolderServerCurrent & sFilePbuconLOG) Then
        System.IO.File.Move(sFolderServerCurrent & sFilePbuconLOG, sFolderServerCurrent & sFilePbuconLOG & ".old")
      End If
      ' The timestamp is updated even when there was no current log to move, so the 15-minute wait
      ' restarts either way.
      dPbuconFileLastDelete = Now
      sReturnValue = "RENAMEOK"
    End If
    Return sReturnValue
ErrorHandler:
    Err.Clear()
    Return "ERROR"
  End Function

  ''' <summary>
  ''' Appends sdataRow plus a line terminator to sFileName, creating the file first if needed. It
  ''' returns "OK", or "ERROR" on any failure, without logging. The folder must already exist, since
  ''' nothing here creates it.
  ''' </summary>
  Public Function Append_To_Text_File(sdataRow As String, sFileName As String) As Object
    On Error GoTo ErrorHandler
    If System.IO.File.Exists(sFileName) = False Then
      Dim newFile As StreamWriter
      newFile = System.IO.File.CreateText(sFileName)
      newFile.Close()
      newFile.Dispose()
    End If
    Dim objCvsWriter As StreamWriter
    ' The second argument True opens the file in append mode, so earlier rows are kept.
    objCvsWriter = New StreamWriter(sFileName, True, System.Text.Encoding.Default)
    objCvsWriter.WriteLine(sdataRow)
    objCvsWriter.Flush()
    objCvsWriter.Close()
    objCvsWriter.Dispose()
    Return "OK"
ErrorHandler:
    Dim ErrObj As ErrObject
    ErrObj = Err()
    Return "ERROR"
  End Function

  ''' <summary>
  ''' Parses lcm_settings.txt with the same key=value rules as General_Settings_Read_File, setting
  ''' each global and its control. For the numeric keys port, logreadfreq, warnat and kickat,
  ''' non-numeric text skips the line entirely, leaving both the global and the control unchanged.
  ''' Numbers out of range are replaced by a default. If the file is missing, only iLcmMyPort is
  ''' reset to 0.
  ''' </summary>
  Public Sub LCM_Settings_Read_File()
    Dim sFileName As String
    Dim sItem() As Object
    sFileName = sFolderServerCurrent & "lcm_settings.txt"
    Dim sItemDetails() As Object
    Dim sItemType As String
    sItemType = ""
    Dim objReader As StreamReader
    Dim sItemType2 As String
    Dim sItemValue As String
    Dim sItemType2Upper As String
    sItemType2 = ""
    sItemType2Upper = ""
    sItemValue = ""
    If System.IO.File.Exists(sFileName) = False Then
      iLcmMyPort = 0
      Exit Sub
    End If
    objReader = New StreamReader(sFileName) ' Open the file
    sItem = objReader.ReadToEnd.Split(Chr(13))
    objReader.Close()
    objReader.Dispose()
    For Each objItem As String In sItem  ' Loop thru all the items in the array
      sItemDetails = objItem.Split(Chr(61))
      sItemType = LCase(sItemDetails(0)).Replace(vbLf, "").Replace(vbCr, "").Replace(Chr(13) & Chr(10), "")
      If sItemType = "" Then Continue For
      sItemType2 = LCase(sItemDetails(1))
      sItemType2Upper = UCase(sItemDetails(1))
      sItemValue = sItemDetails(1)
      Select Case sItemType
        Case "port"
          ' The port goes only into iLcmMyPort, and no control is updated here.
          If IsNumeric(sItemType2) Then
            iLcmMyPort = CInt(sItemType2)
          Else
            Continue For  ' Just go onto the next one
          End If
        Case "autoscroll"
          If sItemType2 = "1" Then
            bLcmAutoScoll = True
          Else
            bLcmAutoScoll = False
          End If
          frmRconMax.menuLcmAutoScroll.Checked = bLcmAutoScoll
        Case "monitor"
          If sItemType2 = "1" Then
            bLcmMonitor = True
          Else
            bLcmMonitor = False
          End If
          ' Loading this key also starts or stops tmrLCM directly, so reading the file can turn
          ' monitoring on.
          frmRconMax.chkLcmMonitor.Checked = bLcmMonitor
          frmRconMax.tmrLCM.Enabled = bLcmMonitor
        Case "greetplayers"
          If sItemType2 = "1" Then
            bLcmGreetPlayer = True
          Else
            bLcmGreetPlayer = False
          End If
          frmRconMax.menuLcmGreetPlayers.Checked = bLcmGreetPlayer
        Case "playergreeting"
          ' Text keys use the raw value, which keeps its case but loses anything after a second
          ' "=". For example, "playergreeting=Hi=all" stores "Hi".
          sLcmPlayerGreeting = sItemValue
          frmRconMax.txtLcmSettingsGreeting.Text = sLcmPlayerGreeting
        Case "messagewarning"
          sLcmMessageWarning = sItemValue
          frmRconMax.txtLcmSettingsWarning.Text = sLcmMessageWarning
        Case "messagewarningfinal"
          sLcmMessageWarningFinal = sItemValue
          frmRconMax.txtLcmSettingsWarningFinal.Text = sLcmMessageWarningFinal
        Case "messagekickreason"
          sLcmMessageKickReason = sItemValue
          frmRconMax.txtLcmSettingsKickReason.Text = sLcmMessageKickReason
        Case "logreadfreq"
          If IsNumeric(sItemType2) Then
            ' With Option Strict Off, the string is compared numerically, so 1 to 10 are accepted
            ' and other numbers fall back to 5. Example: "3" gives a timer interval of 3000 ms,
            ' and "15" gives 5, or 5000 ms.
            If sItemType2 > 0 And sItemType2 < 11 Then
              iLcmLogReadFreq = CInt(sItemType2)
            Else
              iLcmLogReadFreq = 5  ' Set default value
            End If
          Else
            Continue For  ' Just go onto the next one
          End If
          frmRconMax.tbLcmSettingsReadFreq.Value = iLcmLogReadFreq
          frmRconMax.txtLcmSettingsLogReadFreq.Text = iLcmLogReadFreq
          frmRconMax.tmrLCM.Interval = iLcmLogReadFreq * 1000 ' Convert to milliseconds
        Case "usebi"
          If sItemType2 = "1" Then
            bLcmUseBI = True
          Else
            bLcmUseBI = False
          End If
          frmRconMax.chkLcmSettingsUseBI.Checked = bLcmUseBI
        Case "usecw"
          If sItemType2 = "1" Then
            bLcmUseCW = True
          Else
            bLcmUseCW = False
          End If
          frmRconMax.chkLcmSettingsUseCW.Checked = bLcmUseCW
        Case "useki"
          If sItemType2 = "1" Then
            bLcmUseKI = True
          Else
            bLcmUseKI = False
          End If
          frmRconMax.chkLcmSettingsUseKI.Checked = bLcmUseKI
        Case "useow"
          If sItemType2 = "1" Then
            bLcmUseOW = True
          Else
            bLcmUseOW = False
          End If
          frmRconMax.chkLcmSettingsUseOW.Checked = bLcmUseOW
        Case "useti"
          If sItemType2 = "1" Then
            bLcmUseTI = True
          Else
            bLcmUseTI = False
          End If
          frmRconMax.chkLcmSettingsUseTI.Checked = bLcmUseTI
        Case "cwkicktype"
          ' The value was lowercased, so "BAN" and "TempBan" also match. Anything unrecognised
          ' becomes kickonly.
          If sItemType2 = "ban" Then
            sLcmCwKickType = "ban"
            frmRconMax.rbLcmSettingsCwKickTypeBan.Checked = True
          ElseIf sItemType2 = "tempban" Then
            sLcmCwKickType = "tempban"
            frmRconMax.rbLcmSettingsCwKickTypeTemp.Checked = True
          Else
            sLcmCwKickType = "kickonly"
            frmRconMax.rbLcmSettingsCwKickTypeKick.Checked = True
          End If
        Case "checkchat"
          If sItemType2 = "1" Then
            bLcmCheckChat = True
          Else
            bLcmCheckChat = False
          End If
          frmRconMax.chkLcmSettingsCheckChat.Checked = bLcmCheckChat
        Case "usegoodwordlist"
          If sItemType2 = "1" Then
            bLcmUseGoodWordList = True
          Else
            bLcmUseGoodWordList = False
          End If
          frmRconMax.chkLcmSettingsUseGood.Checked = bLcmUseGoodWordList
        Case "exactmatchgood"
          If sItemType2 = "1" Then
            bLcmExactMatchGoodWords = True
          Else
            bLcmExactMatchGoodWords = False
          End If
          frmRconMax.chkLcmSettingsExactMatxgGoodWords.Checked = bLcmExactMatchGoodWords
        Case "removespaces"
          If sItemType2 = "1" Then
            bLcmRemoveSpaces = True
          Else
            bLcmRemoveSpaces = False
          End If
          frmRconMax.chkLcmSettingsRemoveSpaces.Checked = bLcmRemoveSpaces
        Case "removedupechar"
          If sItemType2 = "1" Then
            bLcmRemoveDupeChar = True
          Else
            bLcmRemoveDupeChar = False
          End If
          frmRconMax.chkLcmSettingsRemoveDupeChar.Checked = bLcmRemoveDupeChar
        Case "checkconsole"
          If sItemType2 = "1" Then
            bLcmCheckConsoleChat = True
          Else
            bLcmCheckConsoleChat = False
          End If
          frmRconMax.chkLcmSettingsCheckConsoleChat.Checked = bLcmCheckConsoleChat
        Case "warnat"
          If IsNumeric(sItemType2) Then
            ' Warn-at accepts 0 to 9 (default 1), while kick-at below accepts 0 to 10 (default 5).
            If sItemType2 > -1 And sItemType2 < 10 Then
              iLcmWarnAt = CInt(sItemType2)
            Else
              iLcmWarnAt = 1  ' Set default value
            End If
          Else
            Continue For  ' Just go onto the next one
          End If
          frmRconMax.cmbLcmSettingsWarnAt.Text = iLcmWarnAt
        Case "kickat"
          If IsNumeric(sItemType2) Then
            If sItemType2 > -1 And sItemType2 < 11 Then
              iLcmKickAt = CInt(sItemType2)
            Else
              iLcmKickAt = 5  ' Set default value
            End If
          Else
            Continue For  ' Just go onto the next one
          End If
          frmRconMax.cmbLcmSettingsKickAt.Text = iLcmKickAt
        Case "clantags"
          If sItemType2 = "1" Then
            bLcmRemoveTagsFromChat = True
          Else
            bLcmRemoveTagsFromChat = False
          End If
          frmRconMax.chkLcmSettingsRemoveClanTag.Checked = bLcmRemoveTagsFromChat
        Case "bindcheckerfreq"
          ' Only the combo box text is set, to "5", "15" or "10" (the fallback).
          ' iLcmBindCheckFreq, which LCM_Settings_Save_File writes, is not assigned in this
          ' routine.
          If sItemType2 = "5" Then
            frmRconMax.cmbLcmBindCheckFreq.Text = "5"
          ElseIf sItemType2 = "15" Then
            frmRconMax.cmbLcmBindCheckFreq.Text = "15"
          Else
            frmRconMax.cmbLcmBindCheckFreq.Text = "10"
          End If
        Case "bindcheckermode"
          ' Modes 1 to 4 select their own radio button. Any other value, including a missing one,
          ' selects mode 0 and the Off button.
          If sItemType2 = "1" Then
            iLcmBindCheckMode = 1
            frmRconMax.rbLcmBindCheckerCheck.Checked = True
          ElseIf sItemType2 = "2" Then
            iLcmBindCheckMode = 2
            frmRconMax.rbLcmBindCheckerWarn.Checked = True
          ElseIf sItemType2 = "3" Then
            iLcmBindCheckMode = 3
            frmRconMax.rbLcmBindCheckerKick.Checked = True
          ElseIf sItemType2 = "4" Then
            iLcmBindCheckMode = 4
            frmRconMax.rbLcmBindCheckerBan.Checked = True
          Else
            iLcmBindCheckMode = 0
            frmRconMax.rbLcmBindCheckerOff.Checked = True
          End If
        Case "archivechatdata"
          If sItemType2 = "1" Then
            bLcmSaveChatToArchive = True
          Else
            bLcmSaveChatToArchive = False
          End If
          frmRconMax.chkLcmSettingsArchiveChat.Checked = bLcmSaveChatToArchive
        Case "archivedelimiter"
          ' The raw value is used only when it is exactly one character, and otherwise "|" is
          ' used. Example: "archivedelimiter=;" gives ";". An "=" delimiter cannot survive a
          ' reload, because the split on "=" leaves an empty value, which falls back to "|".
          If sItemValue.Length = 1 Then
            sLcmArchiveDelimiter = sItemValue
          Else
            sLcmArchiveDelimiter = "|"
          End If
          frmRconMax.txtLcmSettingsArchiveDelim.Text = sLcmArchiveDelimiter
        Case "pbssmessage"
          If sItemType2 = "1" Then
            bLcmSendPbSsMessage = True
          Else
            bLcmSendPbSsMessage = False
          End If
          frmRconMax.chkLcmSettingsPbScreenshotMessage.Checked = bLcmSendPbSsMessage
        Case "raenabled"
          If sItemType2 = "1" Then
            bRaEnabled = True
          Else
            bRaEnabled = False
          End If
          frmRconMax.chkRaEnable.Checked = bRaEnabled
        Case "showjoinleave"
          If sItemType2 = "1" Then
            bLcmShowJoinLeave = True
          Else
            bLcmShowJoinLeave = False
          End If
          frmRconMax.chkLcmSettingsShowJoinLeave.Checked = bLcmShowJoinLeave
        Case "showquickchat"
          If sItemType2 = "1" Then
            bLcmShowQuickChat = True
          Else
            bLcmShowQuickChat = False
          End If
          frmRconMax.chkLcmSettingsShowQuickChat.Checked = bLcmShowQuickChat
      End Select
    Next

  End Sub

  ''' <summary>
  ''' Writes every LCM setting as key=value lines, with the keys LCM_Settings_Read_File recognises,
  ''' and replaces any existing file. Text settings are written raw. A greeting or message that
  ''' contains a line break would split into extra lines, and one that contains "=" is cut at it on
  ''' reload.
  ''' </summary>
  Public Sub LCM_Settings_Save_File()
    Dim sFileName As String
    sFileName = sFolderServerCurrent & "lcm_settings.txt"
    Dim sFileContents As String
    Dim Counter As Integer
    sFileContents = ""
    Counter = 0

    sFileContents = "port=" & iLcmMyPort & vbCrLf
    ' The monitor flag is taken from the checkbox state, not from bLcmMonitor, so the file records
    ' what the user currently sees.
    If frmRconMax.chkLcmMonitor.Checked = True Then
      sFileContents = sFileContents & "monitor=1" & vbCrLf
    Else
      sFileContents = sFileContents & "monitor=0" & vbCrLf
    End If
    If bLcmAutoScoll = True Then
      sFileContents = sFileContents & "autoscroll=1" & vbCrLf
    Else
      sFileContents = sFileContents & "autoscroll=0" & vbCrLf
    End If
    If bLcmGreetPlayer = True Then
      sFileContents = sFileContents & "greetplayers=1" & vbCrLf
    Else
      sFileContents = sFileContents & "greetplayers=0" & vbCrLf
    End If
    sFileContents = sFileContents & "playergreeting=" & sLcmPlayerGreeting & vbCrLf
    sFileContents = sFileContents & "messagewarning=" & sLcmMessageWarning & vbCrLf
    sFileContents = sFileContents & "messagewarningfinal=" & sLcmMessageWarningFinal & vbCrLf
    sFileContents = sFileContents & "messagekickreason=" & sLcmMessageKickReason & vbCrLf
    sFileContents = sFileContents & "logreadfreq=" & iLcmLogReadFreq & vbCrLf
    If bLcmUseOW = True Then
      sFileContents = sFileContents & "useow=" & 1 & vbCrLf
    Else
      sFileContents = sFileContents & "useow=" & 0 & vbCrLf
    End If
    If bLcmUseCW = True Then
      sFileContents = sFileContents & "usecw=" & 1 & vbCrLf
    Else
      sFileContents = sFileContents & "usecw=" & 0 & vbCrLf
    End If
    If bLcmUseKI = True Then
      sFileContents = sFileContents & "useki=" & 1 & vbCrLf
    Else
      sFileContents = sFileContents & "useki=" & 0 & vbCrLf
    End If
    If bLcmUseTI = True Then
      sFileContents = sFileContents & "useti=" & 1 & vbCrLf
    Else
      sFileContents = sFileContents & "useti=" & 0 & vbCrLf
    End If
    If bLcmUseBI = True Then
      sFileContents = sFileContents & "usebi=" & 1 & vbCrLf
    Else
      sFileContents = sFileContents & "usebi=" & 0 & vbCrLf
    End If
    sFileContents = sFileContents & "warnat=" & iLcmWarnAt & vbCrLf
    sFileContents = sFileContents & "kickat=" & iLcmKickAt & vbCrLf
    sFileContents = sFileContents & "cwkicktype=" & sLcmCwKickType & vbCrLf
    If bLcmCheckChat = True Then
      sFileContents = sFileContents & "checkchat=1" & vbCrLf
    Else
      sFileContents = sFileContents & "checkchat=0" & vbCrLf
    End If
    If bLcmUseGoodWordList = True Then
      sFileContents = sFileContents & "usegoodwordlist=1" & vbCrLf
    Else
      sFileContents = sFileContents & "usegoodwordlist=0" & vbCrLf
    End If
    If bLcmExactMatchGoodWords = True Then
      sFileContents = sFileContents & "exactmatchgood=1" & vbCrLf
    Else
      sFileContents = sFileContents & "exactmatchgood=0" & vbCrLf
    End If
    If bLcmRemoveSpaces = True Then
      sFileContents = sFileContents & "removespaces=1" & vbCrLf
    Else
      sFileContents = sFileContents & "removespaces=0" & vbCrLf
    End If
    If bLcmRemoveDupeChar = True Then
      sFileContents = sFileContents & "removedupechar=1" & vbCrLf
    Else
      sFileContents = sFileContents & "removedupechar=0" & vbCrLf
    End If
    If bLcmCheckConsoleChat = True Then
      sFileContents = sFileContents & "checkconsole=1" & vbCrLf
    Else
      sFileContents = sFileContents & "checkconsole=0" & vbCrLf
    End If
    If bLcmRemoveTagsFromChat = True Then
      sFileContents = sFileContents & "clantags=1" & vbCrLf
    Else
      sFileContents = sFileContents & "clantags=0" & vbCrLf
    End If
    ' This writes the global value. On reload, anything other than 5 or 15 shows as 10.
    sFileContents = sFileContents & "bindcheckerfreq=" & iLcmBindCheckFreq & vbCrLf
    sFileContents = sFileContents & "bindcheckermode=" & iLcmBindCheckMode & vbCrLf
    If bLcmSaveChatToArchive = True Then
      sFileContents = sFileContents & "archivechatdata=1" & vbCrLf
    Else
      sFileContents = sFileContents & "archivechatdata=0" & vbCrLf
    End If
    sFileContents = sFileContents & "archivedelimiter=" & sLcmArchiveDelimiter & vbCrLf
    If bLcmSendPbSsMessage = True Then
      sFileContents = sFileContents & "pbssmessage=1" & vbCrLf
    Else
      sFileContents = sFileContents & "pbssmessage=0" & vbCrLf
    End If
    If bRaEnabled = True Then
      sFileContents = sFileContents & "raenabled=1" & vbCrLf
    Else
      sFileContents = sFileContents & "raenabled=0" & vbCrLf
    End If
    If bLcmShowJoinLeave = True Then
      sFileContents = sFileContents & "showjoinleave=1" & vbCrLf
    Else
      sFileContents = sFileContents & "showjoinleave=0" & vbCrLf
    End If
    If bLcmShowQuickChat = True Then
      sFileContents = sFileContents & "showquickchat=1" & vbCrLf
    Else
      sFileContents = sFileContents & "showquickchat=0" & vbCrLf
    End If

    If System.IO.File.Exists(sFileName) = True Then
      System.IO.File.Delete(sFileName)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileContents)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
  End Sub

  ''' <summary>
  ''' Loads up to eight quick messages from player_quick_message.txt into PlayerQuickMessage and the
  ''' buttons and text boxes of both forms. If the file is missing, it writes the default file and
  ''' returns without loading anything, so the controls keep their current text until the next call.
  ''' Lines with fewer than three pipe-separated fields throw, since there is no handler.
  ''' </summary>
  Public Sub Player_Quick_Messages_Read_File()
    Dim sFileName As String
    Dim sItem() As Object
    sFileName = sFolderServerCurrent & "player_quick_message.txt"
    Dim sItemDetails() As Object
    Dim intCount As Integer
    intCount = 0
    If System.IO.File.Exists(sFileName) = False Then
      Call Player_Quick_Messages_Create_Default_File(sFolderServerCurrent)
      Exit Sub
    End If
    Dim objReader As New StreamReader(sFileName)  ' Open the file
    sItem = objReader.ReadToEnd.Split(Chr(13))
    objReader.Close()
    objReader.Dispose()
    For Each objItem As String In sItem  ' Loop thru all the items in the array
      ' Fields are index|button label|message, split on the pipe character. A message containing
      ' "|" is cut at it.
      sItemDetails = objItem.Replace(vbLf, "").Split(Chr(124))
      ' A blank first field marks an empty line, such as the one after a trailing CRLF, and it
      ' does not take a slot.
      If sItemDetails(0) = "" Then Continue For

      ' Button labels are capped at 15 characters and messages at 200. Example: a 20-character
      ' label keeps its first 15 characters.
      If sItemDetails(1).ToString.Length > 15 Then
        sItemDetails(1) = sItemDetails(1).ToString.Substring(0, 15)
      End If
      If sItemDetails(2).ToString.Length > 200 Then
        sItemDetails(2) = sItemDetails(2).ToString.Substring(0, 200)
      End If

      PlayerQuickMessage(0, intCount) = sItemDetails(1)
      PlayerQuickMessage(1, intCount) = sItemDetails(2)
      Select Case intCount
        Case 0   ' Action Type 0
          frmRconMax.cmdPlayerMsg0.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton0.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage0.Text = sItemDetails(2)
        Case 1   ' Action Type 1
          frmRconMax.cmdPlayerMsg1.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton1.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage1.Text = sItemDetails(2)
        Case 2   ' Action Type 2
          frmRconMax.cmdPlayerMsg2.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton2.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage2.Text = sItemDetails(2)
        Case 3   ' Action Type 3
          frmRconMax.cmdPlayerMsg3.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton3.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage3.Text = sItemDetails(2)
        Case 4   ' Action Type 4
          frmRconMax.cmdPlayerMsg4.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton4.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage4.Text = sItemDetails(2)
        Case 5   ' Action Type 5
          frmRconMax.cmdPlayerMsg5.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton5.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage5.Text = sItemDetails(2)
        Case 6   ' Action Type 6
          frmRconMax.cmdPlayerMsg6.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton6.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage6.Text = sItemDetails(2)
        Case 7   ' Action Type 7
          frmRconMax.cmdPlayerMsg7.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessageButton7.Text = sItemDetails(1)
          frmPlayerMessages.txtPlayerQuickMessage7.Text = sItemDetails(2)
      End Select
      intCount = intCount + 1
      ' Stops after the eighth loaded line, so any further lines are ignored.
      If intCount > 7 Then Exit For
    Next
  End Sub
  ''' <summary>
  ''' Rebuilds player_quick_message.txt from the eight pairs of text boxes on frmPlayerMessages as
  ''' "n|label|message" lines numbered 0 to 7. It then re-reads the file, so the frmRconMax buttons
  ''' and PlayerQuickMessage pick up the new values with the length limits applied.
  ''' </summary>
  Public Sub Player_Quick_Messages_Save_File()
    Dim sFileName As String
    sFileName = sFolderServerCurrent & "player_quick_message.txt"
    Dim sFileContents As String
    Dim intCount As Integer
    sFileContents = ""
    intCount = 0

    For intCount = 0 To 7
      Select Case intCount
        Case 0
          ' Slot 0 assigns rather than appends, so each save starts with fresh contents.
          sFileContents = CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton0.Text & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage0.Text & vbCrLf
        Case 1   ' Action Type 1
          sFileContents = sFileContents & CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton1.Text & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage1.Text & vbCrLf
        Case 2   ' Action Type 2
          sFileContents = sFileContents & CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton2.Text & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage2.Text & vbCrLf
        Case 3   ' Action Type 3
          sFileContents = sFileContents & CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton3.Text & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage3.Text & vbCrLf
        Case 4   ' Action Type 4
          sFileContents = sFileContents & CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton4.Text & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage4.Text & vbCrLf
        Case 5   ' Action Type 5
          sFileContents = sFileContents & CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton5.Text & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage5.Text & vbCrLf
        Case 6   ' Action Type 6
          sFileContents = sFileContents & CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton6.Text & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage6.Text & vbCrLf
        Case 7   ' Action Type 7
          sFileContents = sFileContents & CStr(intCount) & "|"
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessageButton7.Text & "|"
          ' The last line has no trailing CRLF, so the file ends exactly at slot 7's message.
          sFileContents = sFileContents & frmPlayerMessages.txtPlayerQuickMessage7.Text
      End Select
    Next

    If System.IO.File.Exists(sFileName) = True Then
      System.IO.File.Delete(sFileName)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileContents)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
    ' Reloading applies the same 15- and 200-character truncation used when reading the file from
    ' disk.
    Player_Quick_Messages_Read_File()
  End Sub

  ''' <summary>
  ''' Creates a default auto_connect.txt in sServerFolder only if none exists, and never overwrites
  ''' one. Each setting is preceded by a "//" line that describes its allowed values. Every setting
  ''' starts at 0, except the delay, which starts at 2.
  ''' </summary>
  Public Sub Auto_Connet_Create_Default_File(sServerFolder As String)
    Dim sFileName As String
    sFileName = sServerFolder & "auto_connect.txt"
    Dim sFileContents As String
    sFileContents = ""
    If System.IO.File.Exists(sFileName) Then
      Exit Sub
    End If
    sFileContents = "//Auto Connect 0=OFF 1=ON" & vbCrLf
    sFileContents = sFileContents & "autoconnect=0" & vbCrLf
    sFileContents = sFileContents & "//Auto Connect Delay 2 to 10" & vbCrLf
    sFileContents = sFileContents & "delay=2" & vbCrLf
    sFileContents = sFileContents & "//LCM 0=OFF 1=ON" & vbCrLf
    sFileContents = sFileContents & "lcm=0" & vbCrLf
    sFileContents = sFileContents & "//Monitor 0=OFF 1=ON" & vbCrLf
    sFileContents = sFileContents & "monitor=0" & vbCrLf
    sFileContents = sFileContents & "//Additional Player Updates 0=OFF 1=ON" & vbCrLf
    sFileContents = sFileContents & "additionalplayerupdates=0" & vbCrLf
    sFileContents = sFileContents & "//Bind Checker 0=OFF 1=Check 2=Warn 3=Kick 4=Ban" & vbCrLf
    sFileContents = sFileContents & "bindchecker=0" & vbCrLf
    sFileContents = sFileContents & "//Remote Admin 0=OFF 1=ON" & vbCrLf
    sFileContents = sFileContents & "remoteadmin=0" & vbCrLf
    sFileContents = sFileContents & "//Archive Chat 0=OFF 1=ON" & vbCrLf
    sFileContents = sFileContents & "archive=0"
    ' The folder is created here because a new server folder may not exist yet. A missing folder
    ' also makes the File.Exists check above return False.
    If Directory.Exists(sServerFolder) = False Then
      System.IO.Directory.CreateDirectory(sServerFolder)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileContents)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
  End Sub
  ''' <summary>
  ''' Creates the default player_quick_message.txt with eight lines numbered 1 to 8 if none exists.
  ''' Player_Quick_Messages_Read_File calls it when the file is missing. The reader assigns slots by
  ''' line order, so the numbering here does not affect which button each line fills.
  ''' </summary>
  Public Sub Player_Quick_Messages_Create_Default_File(sServerFolder As String)
    Dim sFileName As String
    sFileName = sServerFolder & "player_quick_message.txt"
    Dim sFileContents As String
    sFileContents = ""
    If System.IO.File.Exists(sFileName) Then
      Exit Sub
    End If
    sFileContents = "1|Warning|^3THIS IS YOUR FINAL WARNING!!!" & vbCrLf
    sFileContents = sFileContents & "2|Ping|^3PLEASE SORT OUT YOUR HIGH PING (OR LEAVE)!!!" & vbCrLf
    sFileContents = sFileContents & "3|Swearing|^3PLEASE STOP SWEARING!!!" & vbCrLf
    sFileContents = sFileContents & "4|Offensive|^3PLEASE STOP BEING OFFENSIVE!!!" & vbCrLf
    sFileContents = sFileContents & "5|Spamming|^3PLEASE STOP BIND SPAMMING!!!" & vbCrLf
    sFileContents = sFileContents & "6|Recruiting|^3PLEASE STOP RECRUITING ON THIS SERVER!!!" & vbCrLf
    sFileContents = sFileContents & "7|Welcome|^3WELCOME TO THE SERVER!!!" & vbCrLf
    sFileContents = sFileContents & "8|Ban|^3A BAN MAY FOLLOW!!!"
    If Directory.Exists(sServerFolder) = False Then
      System.IO.Directory.CreateDirectory(sServerFolder)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileContents)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
  End Sub

  ''' <summary>
  ''' Returns the lines of sFileName as an Object array split on carriage return, the string "OK"
  ''' when the file is missing, or "ERROR" after logging and a message box. Callers must check
  ''' whether they got an array or a string. As with the other readers, every element after the
  ''' first starts with a line feed.
  ''' </summary>
  Public Function Read_Server_File(sFileName As String, sItem As String) As Object
    Dim sFunctionName As String
    sFunctionName = "Read Server File"
    Dim sMessage As String
    sMessage = ""
    Dim sAdditionalInfo As String
    sAdditionalInfo = ""
    On Error GoTo ErrorHandler
    Dim sFileContents() As Object
    If System.IO.File.Exists(sFileName) Then
      Dim objReader As New System.IO.StreamReader(sFileName) ' Open the file
      sFileContents = objReader.ReadToEnd.Split(Chr(13))
      objReader.Close()
      objReader.Dispose()
      Return sFileContents
    Else
      Return "OK"
    End If
ErrorHandler:
    ' Error occured.
    sMessage = "ERROR - " & Err.Number & " " & Err.Description
    Write_To_Error_Log(sFunctionName, sMessage, sAdditionalInfo)
    Dim iError As Integer
    iError = Err.Number
    sMessage = "There was an error during the " & sFunctionName & " process."
    sMessage = sMessage & vbCrLf & "If it persists please check the " & sAppName & " Wiki for help"
    sMessage = sMessage & vbCrLf & "You may also go to the support " & sAppName & " forum for help."
    MsgBox(sMessage, MsgBoxStyle.Exclamation, sAppName)
    Return "ERROR"
  End Function

  ''' <summary>
  ''' Writes sFileData to a server definition file and returns the server folder path. When
  ''' sServerMaintenance is "ADD" (any case), the passed sFileName is replaced: the first unused
  ''' number n from 1 upward names both n.txt and a folder Server_n in sFoldersServer, and the path
  ''' of that folder is returned. Otherwise the given file is overwritten and "OK" is returned.
  ''' Errors are logged and shown, and return "ERROR".
  ''' </summary>
  Public Function Create_Server_File(sFileName As String, sFileData As String) As Object
    On Error GoTo ErrorHandler
    Dim sFunctionName As String
    sFunctionName = "Create Server File"
    Dim sMessage As String
    sMessage = ""
    Dim sAdditionalInfo As String
    sAdditionalInfo = ""
    Dim intCount As Integer
    intCount = 1
    Dim sServerFolder As String
    sServerFolder = "OK"
    If UCase(sServerMaintenance) = "ADD" Then
      ' Finds the first gap, not the next number after the highest. With 1.txt and 3.txt present,
      ' n becomes 2.
      Do Until System.IO.File.Exists(sFoldersServer & CStr(intCount) & ".txt") = False
        intCount = intCount + 1
      Loop
      sFileName = sFoldersServer & CStr(intCount) & ".txt"
      sServerFolder = sFoldersServer & "Server_" & CStr(intCount) & "\"
      ' This changes the global maps folder to the new server's, so later calls such as
      ' Read_Custom_Map_File read the new server's maps.
      sFolderUserMaps = sServerFolder & "maps\"
      'Create server files
      If System.IO.Directory.Exists(sFolderUserMaps) = False Then
        System.IO.Directory.CreateDirectory(sFolderUserMaps)
      End If
      ' The map list template from the application folder is copied only when the new folder lacks
      ' one and the template exists. Otherwise the new maps folder is left without the file.
      If System.IO.File.Exists(sFolderUserMaps & sFileUserMaps) = False Then
        If System.IO.File.Exists(sFolderAppPath & sFileUserMaps) Then
          System.IO.File.Copy(sFolderAppPath & sFileUserMaps, sFolderUserMaps & sFileUserMaps)
        End If
      End If

    End If
    If System.IO.File.Exists(sFileName) = True Then
      System.IO.File.Delete(sFileName)
    End If
    Dim objWriter As New System.IO.StreamWriter(sFileName)
    objWriter.Write(sFileData)
    objWriter.Flush()
    objWriter.Close()
    objWriter.Dispose()
    Return sServerFolder
ErrorHandler:
    sMessage = "ERROR - " & Err.Number & " " & Err.Description
    Write_To_Error_Log(sFunctionName, sMessage, sAdditionalInfo)
    Dim iError As Integer
    iError = Err.Number
    sMessage = "There was an error during the " & sFunctionName & " process."
    sMessage = sMessage & vbCrLf & "If it persists please check the " & sAppName & " Wiki for help"
    sMessage = sMessage & vbCrLf & "You may also go to the support " & sAppName & " forum for help."
    MsgBox(sMessage, MsgBoxStyle.Exclamation, sAppName)
    Return "ERROR"
  End Function

  ''' <summary>
  ''' Appends one entry to a monthly error log in sFolderErrorLog and returns "OK". On failure it
  ''' shows its own message box and returns an empty string. The folder must exist, because
  ''' CreateText fails otherwise, which lands in the handler. Since other handlers here call this
  ''' and then show a box, a failed log write can produce two message boxes.
  ''' </summary>
  Public Function Write_To_Error_Log(sCalledFrom As String, sErrorInfo As String, sAdditionalInfo As String) As Object
    Dim sFunctionName As String
    sFunctionName = "Create Server File"
    Dim sMessage As String
    sMessage = ""
    Dim sAdditionalInfo2 As String
    sAdditionalInfo2 = ""
    On Error GoTo ErrorHandler
    Dim objCvsWriter As StreamWriter
    Dim newFile As StreamWriter
    Dim sFileName As String
    Dim sDelimiter As String
    Dim sDataRow As String
    Dim sReturnValue As String
    sReturnValue = ""
    sFileName = ""
    sDataRow = ""
    sDelimiter = "--------------------------------------------------"
    ' The month is zero-padded, so month 3 gives "_03" and files sort in calendar order by name.
    sFileName = sFolderErrorLog & "errors_" & Now.Year & "_" & Format(Now.Month, "00") & ".log"
    ' A new month's file starts with a creation time line and a delimiter line before any entries.
    If System.IO.File.Exists(sFileName) = False Then
      newFile = System.IO.File.CreateText(sFileName)
      newFile.WriteLine("Log file created " & Format(Now(), "yyyy-MM-dd HH:mm:ss"))
      newFile.WriteLine(sDelimiter)
      newFile.Flush()
      newFile.Close()
      newFile.Dispose()
    End If
    ' Entries are written with Write, so the file ends right after a delimiter. The leading CRLF
    ' starts each new entry on its own line.
    sDataRow = vbCrLf
    sDataRow = sDataRow & "--START--" & Format(Now(), "yyyy-MM-dd HH:mm:ss")
    ' The startup case records the system ID, the registration flag and the current culture's date
    ' and time patterns instead of error details. sErrorInfo and sAdditionalInfo are ignored
    ' there.
    If sCalledFrom = "Application Starting" Then
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & sCalledFrom
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & "System ID: " & sSystemID
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & "On Line Registration Check: " & bRegistered
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & "Short Date Patttern: " & DateTimeFormatInfo.CurrentInfo.ShortDatePattern
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & "Short Time Patttern: " & DateTimeFormatInfo.CurrentInfo.ShortTimePattern
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & "Long Date Patttern: " & DateTimeFormatInfo.CurrentInfo.LongDatePattern
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & "Long Time Patttern: " & DateTimeFormatInfo.CurrentInfo.LongTimePattern
    Else
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & sAppName & " Ver: " & sAppVer
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & "Section: " & sCalledFrom
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & sErrorInfo
      sDataRow = sDataRow & vbCrLf
      sDataRow = sDataRow & sAdditionalInfo
    End If
    sDataRow = sDataRow & vbCrLf
    sDataRow = sDataRow & "--END--"
    sDataRow = sDataRow & vbCrLf
    sDataRow = sDataRow & sDelimiter
    objCvsWriter = New StreamWriter(sFileName, True, System.Text.Encoding.Default)
    objCvsWriter.Write(sDataRow)
    objCvsWriter.Flush()
    objCvsWriter.Close()
    objCvsWriter.Dispose()
    sReturnValue = "OK"
    Return sReturnValue
ErrorHandler:
    sMessage = "Error writing to the error log."
    sMessage = sMessage & vbCrLf & Err.Number & " " & Err.Description
    Dim ErrObj As ErrObject
    ErrObj = Err()
    MsgBox(sMessage, MsgBoxStyle.Exclamation, sAppName)
    Return sReturnValue
  End Function

  ''' <summary>
  ''' Adds one list box entry to frmRconMax.lbMaps for each map line in the maps file under
  ''' sFolderUserMaps. It always returns "OK", even when the file is missing. Items are appended
  ''' without clearing the list box, so calling it twice lists each map twice.
  ''' </summary>
  Public Function Read_Custom_Map_File() As Object
    Dim sFileName As String
    sFileName = sFolderUserMaps & sFileUserMaps
    Dim objReader As StreamReader
    Dim str As String
    str = ""
    Dim intPos As Integer
    intPos = 0
    Dim sItems() As Object
    Dim sNewString As String
    sNewString = ""
    If System.IO.File.Exists(sFileName) = True Then
      objReader = New StreamReader(sFileName)
      Do
        ' ReadLine returns Nothing at end of file. InStr then returns 0, so that pass adds nothing
        ' and the Loop Until test ends the loop.
        str = objReader.ReadLine
        ' InStr is 1-based, so only lines whose very first character is "|" give 1 and are
        ' processed.
        intPos = InStr(1, str, "|") ' Find first delimiter position
        ' Anything not starting with the delimiter is ignored as it is a comment
        If intPos = 1 Then  ' The start of a line should be the value 1
          ' Let's process this file
          sItems = str.Split(CChar("|"))
          ' Element 0 is the empty text before the leading pipe. Element 2 is padded to 13
          ' characters and element 1 goes in brackets. Example: "|mp_crash|Crash" becomes "Crash"
          ' followed by 8 spaces, then " - (mp_crash)". A map line with fewer than three fields
          ' throws here.
          sNewString = sItems(2).ToString.PadRight(13, " "c) & " - (" & sItems(1) & ")"
          frmRconMax.lbMaps.Items.Add(CObj(sNewString))
        End If
      Loop Until str Is Nothing
      objReader.Close()
    End If
    Return "OK"
  End Function

End Module
