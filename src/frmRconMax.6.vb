' Runs the main form's startup and intercepts its closing. A close that is not an application exit
' call is handed to the exit menu handler and cancelled, so shutdown goes through that one path.
' Load runs a fixed sequence of setup steps and records each step with System_Info_Add before it
' starts. When registered, load can then call Auto_Connect with a numeric command-line argument.
' Auto_Connect selects the matching server node, reads key=value options from auto_connect.txt and
' drives the same click handlers the buttons use. Errors in load and form setup are written to the
' error log and reported in a message box.
Option Explicit On

Imports System.IO
Imports System.Media
Imports System.Math
Imports System.Management.ManagementObjectSearcher
Imports System.Management.ManagementBaseObject

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    Private Sub frmRconMax_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An ApplicationExitCall close goes ahead; any other close reason runs menuFileExit_Click
        ' instead and is cancelled here.
        If e.CloseReason = CloseReason.ApplicationExitCall Then
            e.Cancel = False
        Else
            Call Me.menuFileExit_Click(Me, e)
            e.Cancel = True
        End If
    End Sub

#End Region

#Region " Form Load and Unload "
    Private Sub frmRconMax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lowwho, lngHold As Integer
        Dim strAutoConnectServerNumber, strHold, firstarg As String
        Dim proc As String = "Main Form Load"
        Dim sFirstError As String = ""
        Dim sLastError As String = ""

        On Error GoTo ProcError

        Call modGlobal.System_Info_Add("Starting")

        ' Looks for the first existing drive root, starting at character code 99 ('c') and moving
        ' upward. If C:\ exists the loop never runs and strHold stays "c:\". If nothing exists,
        ' the loop stops when the code reaches 123 and strHold is left at "z:\".
        lngHold = 99
        strHold = Chr(lngHold) & ":\"
        While Not IO.Directory.Exists(strHold)
            lngHold = lngHold + 1
            If lngHold = 123 Then Exit While
            strHold = Chr(lngHold) & ":\"
        End While

        ' The drive root found above becomes the FTP connection's local directory.
        DirectCast(FtpConnectionEditor1.Connection, EnterpriseDT.Net.Ftp.FTPConnection).LocalDirectory = strHold

        Call modGlobal.System_Info_Add("Setting up variables")
        Call modGlobal.Set_Variable_Default_Values()

        Call modGlobal.System_Info_Add("Writing to log")
        Call modFiles.Write_To_Error_Log("Application Starting", "", "")

        Call modGlobal.System_Info_Add("Checking the web")
        Call modGlobal.Ping_The_Web()

        ' Registration is only checked online when the web check succeeded; otherwise the
        ' application treats itself as unregistered.
        If bCanSeeTheWeb Then
            Call modGlobal.System_Info_Add("Checking on line registration")
            bRegistered = modDataBase.Check_OnLine_Registration()
        Else
            bRegistered = False
        End If

        ' An unregistered beta build shows the beta dialog and then ends the whole application, so
        ' none of the later setup runs.
        If bIsBeta And Not bRegistered Then
            frmBetaPopUp.ShowDialog()
            End
        End If

        Call modGlobal.System_Info_Add("Setting up form")
        Call Set_Up_Form()

        Call modGlobal.System_Info_Add("Setting up controls")
        Call Set_Up_Controls()

        Call modGlobal.System_Info_Add("Setting up colours")
        Call Set_Up_Control_Colours()

        Call modGlobal.System_Info_Add("Opening data file")
        Call modDataBase.Open_DataFile_Database()

        Call modGlobal.System_Info_Add("Loading language")
        ' When another language is selected, English is loaded first and the selected language
        ' file second; with English selected it is loaded only once.
        If sFileLanguage <> "english.max" Then Call Load_Language(sFolderLanguage & "english.max")
        Call Load_Language(sFolderLanguage & sFileLanguage)

        ' Restores the window size and position saved in user settings.
        Me.Size = My.Settings.frmRconMaxSize
        Me.Location = My.Settings.frmRconMaxPoint

        If bLcmAutoCheckIp And bCanSeeTheWeb Then
            Call modGlobal.System_Info_Add("Checking IP")
            Call menuLcmCheckIp_Click(Me, e)
        End If

        Call modGlobal.System_Info_Add("Setting Registered Items")
        Call Enable_Registered_Items()

        If Not bRegistered Then
            Call modGlobal.System_Info_Add("Showing Splash Screen")
            frmSplash.ShowDialog()
        End If

        Call modGlobal.System_Info_Add("Checking Version")
        ' The version check reuses the settings button's handler rather than a separate routine.
        Call cmdSettingsUpdatesCheck_Click(Me, e)

        lowwho = 1
        strAutoConnectServerNumber = ""

        Call modGlobal.System_Info_Add("Checking Auto Connect Option")
        ' Only registered copies auto-connect, and only a numeric argument is passed on; any other
        ' value is cleared to "" and ignored.
        If bRegistered Then
            For Each firstarg In System.Environment.GetCommandLineArgs()
                If lowwho = 1 Then
                    strAutoConnectServerNumber = firstarg
                End If
            Next firstarg
            If strAutoConnectServerNumber Is Nothing Then strAutoConnectServerNumber = ""
            If Not IsNumeric(strAutoConnectServerNumber) Then strAutoConnectServerNumber = ""
            If IsNumeric(strAutoConnectServerNumber) Then
                Call Auto_Connect(strAutoConnectServerNumber)
            End If
        End If

        Call modGlobal.System_Info_Add("Finished")

        Exit Sub

' On any error the remaining load steps are skipped. The error number and description are logged
' under the procedure name, and the user sees a generic help message.
ProcError:
        sFirstError = "ERROR - " & Err.Number & " " & Err.Description
        Call modFiles.Write_To_Error_Log(proc, sFirstError, sLastError)
        lngHold = Err.Number
        sFirstError = "There was an error during the " & proc & " process."
        sFirstError = sFirstError & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sFirstError = sFirstError & vbNewLine & "You may also go to the support " & sAppName & " forum for help."
        MsgBox(sFirstError, MsgBoxStyle.Exclamation, sAppName)
    End Sub

    ''' <summary>
    ''' Options are read from the current server folder, and nothing is started unless the file sets
    ''' autoconnect=1.
    ''' </summary>
    Public Sub Auto_Connect(ByVal sServerNumber As String)
        Dim oTvnTemp As TreeNode
        Dim iDelay, k As Integer
        Dim bAutoConnect, bLcm, bMonitor, bAdditionalPlayerUpdates As Boolean
        Dim bStartRa, bArchiveChat As Boolean
        Dim iBindChecker As Integer
        Dim sLookForServer As String = ""
        Dim sFilename As String = "auto_connect.txt"
        Dim ArgObj As EventArgs = New EventArgs()
        ' defaults
        bAutoConnect = False
        ' Defaults for options the file may override; the delay starts at 2 rounds.
        iDelay = 2
        bLcm = False
        bMonitor = False
        bAdditionalPlayerUpdates = False
        iBindChecker = 0
        bStartRa = False
        bArchiveChat = False

        'Any mods here run parallel to the manual button system
        'In fact in most cases they run the button system anyway

        ' look for the server number in the list, just in case
        If tvMyServers.Nodes.Count = 1 Then
            Exit Sub
        Else
            For Each oTvnTemp In tvMyServers.Nodes
                ' A node matches when its text starts with the number. For "3", both "3 Alpha" and
                ' "30 Beta" match, and whichever comes later in the list is left selected for the
                ' connect button.
                If InStr(oTvnTemp.Text, sServerNumber, CompareMethod.Binary) = 1 Then
                    sLookForServer = oTvnTemp.Text
                    tvMyServers.SelectedNode = oTvnTemp 'this selects the node so when you click on the connect button it connects to the right server
                End If
            Next
        End If
        ' first check if the auto connect file exists in the server folder 
        sFilename = sFolderServerCurrent & sFilename
        If IO.File.Exists(sFilename) Then
            Dim sr As New IO.StreamReader(sFilename)
            Dim strStream = sr.ReadToEnd()
            sr.Close()
            Dim strArray(), currentItem, DoIt() As String
            ' The String separator is converted to a Char, so lines split on the carriage return.
            ' The line feed left at the start of each line is removed by the Trim calls below.
            strArray = strStream.Split(vbNewLine) 'this splits our string into a temporary array

            For Each currentItem In strArray
                ' first check that there is something in the row
                If currentItem.Trim.Length = 0 Then Continue For
                ' if the row is not blank, we check that is is not a comment
                If Mid(currentItem.Trim, 1, 2) = "//" Then Continue For
                If InStr(currentItem, "=") > 0 Then 'check that there is an = sign in the string
                    DoIt = currentItem.Split("=")

                    ' Only lines with exactly one '=' are used, so a line like "delay=3=4" is
                    ' skipped. Keys are compared trimmed and lower-cased.
                    If UBound(DoIt) = 1 Then
                        Select Case LCase(DoIt(0).ToString.Trim)
                            Case "autoconnect"
                                If DoIt(1).ToString.Trim = "1" Then bAutoConnect = True
                            Case "delay"
                                ' A non-numeric delay keeps the default. The value is clamped to
                                ' 2..10, so "delay=1" gives 2 and "delay=30" gives 10.
                                If IsNumeric(DoIt(1).ToString.Trim) Then iDelay = DoIt(1).ToString.Trim
                                If iDelay < 2 Then iDelay = 2
                                If iDelay > 10 Then iDelay = 10
                            Case "lcm"
                                If DoIt(1).ToString.Trim = "1" Then bLcm = True
                            Case "monitor"
                                If DoIt(1).ToString.Trim = "1" Then bMonitor = True
                            Case "additionalplayerupdates"
                                If DoIt(1).ToString.Trim = "1" Then bAdditionalPlayerUpdates = True
                            Case "bindchecker"
                                If IsNumeric(DoIt(1).ToString.Trim) Then iBindChecker = DoIt(1).ToString.Trim
                            Case "remoteadmin"
                                If DoIt(1).ToString.Trim = "1" Then bStartRa = True
                            Case "archive"
                                If DoIt(1).ToString.Trim = "1" Then bArchiveChat = True
                        End Select
                    End If
                End If
            Next
        End If

        ' Without autoconnect=1 the method stops here, though the matching server node has already
        ' been selected.
        If bAutoConnect = False Then Exit Sub

        ' Connects through the connect button's handler, then runs iDelay rounds that each pump
        ' pending window messages and call DelayMe, so later features start after the connect has
        ' had time to progress.
        cmdConnectConnect_Click(Me, ArgObj)
        For k = 1 To iDelay
            Application.DoEvents()
            Call DelayMe()
        Next

        If bLcm Then cmdLcmStartPbucon_Click(Me, ArgObj)
        If bMonitor Then
            ' The handlers are called directly rather than by a user click, so each check box is
            ' ticked first to give its handler the same state a click would.
            chkLcmMonitor.Checked = True
            chkLcmMonitor_Click(Me, ArgObj)
        End If
        If bAdditionalPlayerUpdates Then
            chkPbListUpdates.Checked = True
            chkPbListUpdates_Click(Me, ArgObj)
        End If
        ' Modes 1 to 4 select the check, warn, kick and ban radio buttons. Any other value, such
        ' as 0 or 7, switches the bind checker off.
        Select Case iBindChecker
            Case 1
                iLcmBindCheckMode = 1
                rbLcmBindCheckerCheck.Checked = True
            Case 2
                iLcmBindCheckMode = 2
                rbLcmBindCheckerWarn.Checked = True
            Case 3
                iLcmBindCheckMode = 3
                rbLcmBindCheckerKick.Checked = True
            Case 4
                iLcmBindCheckMode = 4
                rbLcmBindCheckerBan.Checked = True
            Case Else
                iLcmBindCheckMode = 0
                rbLcmBindCheckerOff.Checked = True
        End Select
        ' An empty check frequency is filled with 10.
        If cmbLcmBindCheckFreq.Text = "" Then cmbLcmBindCheckFreq.Text = 10
        If bStartRa Then
            Me.chkRaEnable.Checked = True
            Call chkRaEnable_Click(Me, ArgObj)
        End If
        If bArchiveChat Then
            chkLcmSettingsArchiveChat.Checked = True
            Call chkLcmSettingsArchiveChat_Click(Me, ArgObj)
        End If
    End Sub

    Private Sub Set_Up_Form()
        Dim sFirstError, sLastError As String
        Dim proc As String = "Set Up Main Form"
        sFirstError = ""
        sLastError = ""

        On Error GoTo ProcError

        ' The title reflects bRegistered, which the load sequence sets before this method is
        ' called.
        If bRegistered Then
            Me.Text = sAppName & " - Registered"
        Else
            Me.Text = sAppName & " - UnRegistered"
        End If
        sslVersion.Text = "Ver: " & sAppVer
        sslSponsor.Text = sSponsorsText

        Me.menuSettingsUseToopTips.Checked = bUseToolTips

        ' Tooltips appear as info balloons after a 2000 ms delay and stay for 5000 ms; ShowAlways
        ' shows them even when the form is not active.
        MyToolTip.AutomaticDelay = 2000
        MyToolTip.AutoPopDelay = 5000
        MyToolTip.InitialDelay = 2000
        MyToolTip.IsBalloon = True
        MyToolTip.ToolTipIcon = ToolTipIcon.Info
        MyToolTip.UseAnimation = True
        MyToolTip.UseFading = True
        MyToolTip.ShowAlways = True

        ' build the server list
        Call Build_Server_List_Tree()

        ' load the last 20 commands into the autocomplete for send command
        If My.Settings.sCommandAutoComplete IsNot Nothing Then AutoCompleteForSendCommand = My.Settings.sCommandAutoComplete
        ' Saved send-command history replaces the default autocomplete list only when settings
        ' hold one; either way the list is attached to the message box.
        txtConnectMessage.AutoCompleteCustomSource = AutoCompleteForSendCommand 'add the autocomplete custom source to the sendcommand textbox

        'set up the lcm system id
        txtSettingSystemId.Text = sSystemID

        'set up the connect pic
        pbConnect.Image = My.Resources.disconnect

        'set up the map list
        Call Map_List("stock")

        'set up the splitter in connect
        scConnect.SplitterDistance = My.Settings.scConnectSplitterDistance

        'sets up the language menu
        Call Build_Language_Menu()

        Exit Sub

' Same handling as the load error path: log the error, show a generic message, and skip the
' remaining setup steps.
ProcError:
        sFirstError = "ERROR - " & Err.Number & " " & Err.Description
        Call modFiles.Write_To_Error_Log(proc, sFirstError, sLastError)
        Dim lngHold As Integer = Err.Number
        sFirstError = "There was an error during the " & proc & " process."
        sFirstError = sFirstError & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sFirstError = sFirstError & vbNewLine & "You may also go to the support " & sAppName & " forum for help."
        MsgBox(sFirstError, MsgBoxStyle.Exclamation, sAppName)

    End Sub
#End Region



End Class
