Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    Private Sub cmdLcmStartPbucon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcmStartPbucon.Click

        Dim sPbconIniFile

        Dim sCommand As String = ""
        Dim sUserid As String = ""
        Dim sPassword As String = ""
        Dim sPbuconData As String = ""

        ' The server number prefix gives each server its own settings file, e.g. "2_" &
        ' sFilePbuconINI.
        sPbconIniFile = sCurrentServerNumber & "_" & sFilePbuconINI

        If iAmIConnected <> 3 Then
            MsgBox("You must connect to a server before you run PBUCON.", MsgBoxStyle.Information, sAppName)
            Exit Sub
        End If

        ' A nonzero ID means the helper was started, so this button acts as a stop toggle and no
        ' new login is registered.
        If iPBuconProcessID <> 0 Then
            Kill_PBUCON()
            Exit Sub
        End If

        'Check for an existing pbucon.exe - this data is now hidden in process
        If iPBuconProcessID >= 0 Then
            Dim aProcess() As Process = System.Diagnostics.Process.GetProcessesByName("pbucon")
            If aProcess.Length > 0 Then
                iPBuconProcessID = aProcess(0).Id
                Kill_PBUCON()
            Else
                iPBuconProcessID = 0
            End If
            aProcess = Nothing
        End If

        ' The ini= argument passes only a file name, so pbucon finds its settings file through
        ' this working directory.
        Environment.CurrentDirectory = sFolderPbucon

        'clean up old ini file
        If System.IO.File.Exists(sFolderPbucon & sPbconIniFile) = True Then
            ' The settings are written with Append_To_Text_File, so the old file is removed first
            ' to keep only this run's lines.
            System.IO.File.Delete(sFolderPbucon & sPbconIniFile)
        End If

        'clean up old log file
        If System.IO.File.Exists(sFolderServerCurrent & sFilePbuconLOG) = True Then
            System.IO.File.Delete(sFolderServerCurrent & sFilePbuconLOG)
        End If
        Append_To_Text_File("Monitoring Log File Create By " & sAppName & " - " & Now, sFolderServerCurrent & sFilePbuconLOG)
        ' The new log is read from its first row.
        iPbuconLogLastRow = 0

        'get userid/password
        sUserid = "max2." & sLcmMyIp & "." & iLcmMyPort
        sPassword = "max2." & sLcmMyIp & "." & iLcmMyPort

        'delete old pbucon entries
        Socket_Send_Message("pb_sv_usessionlimit 16")
        Socket_Send_Message("pb_sv_uconlist")
        DelayMe()

        ' The login must be registered before the ini is written. If the reply is not "OK", no ini
        ' is written and no process starts.
        sCommand = Socket_Send_Message("pb_sv_uconadd 3 " & sLcmMyIp & " " & sUserid & " " & sPassword)

        If sCommand <> "OK" Then Exit Sub 'we had a problem and MAX2 cannot deligate to PBUCON

        'now write out the pbuconINI file so it is in agreement with pb_sv_uconadd
        DelayMe()
        sPbuconData = "server=" & sCurrentServerIP & ":" & sCurrentServerPort & vbCrLf
        sPbuconData = sPbuconData & "myaddr=" & sLcmMyIp & ":" & iLcmMyPort & vbCrLf
        ' These must match the values passed to pb_sv_uconadd.
        sPbuconData = sPbuconData & "login=" & sUserid & vbCrLf
        sPbuconData = sPbuconData & "password=" & sPassword & vbCrLf
        sPbuconData = sPbuconData & "pbuconlog " & sFolderServerCurrent & sFilePbuconLOG
        Append_To_Text_File(sPbuconData, sFolderPbucon & sPbconIniFile)

        Dim Pbucon As New Process
        Pbucon.StartInfo.UseShellExecute = False
        If bLcmHidePbucon = True Then
            Pbucon.StartInfo.CreateNoWindow = True
        Else
            Pbucon.StartInfo.CreateNoWindow = False
        End If
        ' This name has no folder, so it relies on the working directory set above.
        Pbucon.StartInfo.Arguments = " ini=" & sPbconIniFile
        Pbucon.StartInfo.FileName = sFolderPbucon & sFilePbuconExe
        Pbucon.Start()
        iPBuconProcessID = Pbucon.Id

        ' Any value other than high or normal, including empty, runs the helper at Idle. The
        ' priority can only be set after Start.
        Select Case LCase(sAppPriority)
            Case "high"
                Pbucon.PriorityClass = System.Diagnostics.ProcessPriorityClass.High
            Case "normal"
                Pbucon.PriorityClass = System.Diagnostics.ProcessPriorityClass.Normal
            Case Else
                Pbucon.PriorityClass = System.Diagnostics.ProcessPriorityClass.Idle
        End Select

        'LCM needed files added to pbucon
        Lcm_Filter_Records()

        cmdLcmStartPbucon.Image = My.Resources.closedown
        iLcmPbuconRowsRead = 0
        iLcmPbuconRowsUsed = 0
        txtLcmPbuconRowsProcessed.Text = "0/0"

        If Pbucon.Responding = True Then
            If bRegistered = False Then
                MsgBox("PBUCON appears to have started correctly.", vbInformation, sAppName)
            End If
        End If

    End Sub

    Private Sub PBUCONLicenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBUCONLicenceToolStripMenuItem.Click

        Process.Start("notepad.exe", sFolderPbucon & sFilePbuconLicense)

    End Sub

    Private Sub Kill_PBUCON()

        'Try to kill processs ID from last pbuncon.exe execute
        'we should not have to run the following code if the
        'program is close closed correctly.  This will just
        'prevent an exception code
        On Error GoTo Kill_PBUCON_ERROR
        'just to catch if we are coming here from update profile
        If iPBuconProcessID <> 0 Then
            Dim myProcessID As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(iPBuconProcessID)
            myProcessID.Kill()
            iPBuconProcessID = 0
            cmdLcmStartPbucon.Image = My.Resources.startup
        End If
        Exit Sub

Kill_PBUCON_ERROR:
        Select Case Err.Number
            ' Any other error number leaves iPBuconProcessID and the button image unchanged.
            Case 5
                'The only time I have seen err=5 is when the process was not running
                iPBuconProcessID = 0
                cmdLcmStartPbucon.Image = My.Resources.startup
                Err.Clear()
                Exit Sub
        End Select

    End Sub

    Private Sub cmdGameTypeGameTypeGat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTypeGameTypeGat.Click

        Socket_Send_Message("g_gametype")

    End Sub

    Private Sub cmdGameTypeGameTypeSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTypeGameTypeSend.Click

        Dim sTemp As String

        If lbGameTypeGameType.SelectedItem Is Nothing Then Exit Sub
        sTemp = lbGameTypeGameType.SelectedItem.ToString
        Socket_Send_Message("g_gametype " & sTemp)
        ' The map is restarted so the server applies the new game type.
        Socket_Send_Message("map_restart")

    End Sub


End Class
