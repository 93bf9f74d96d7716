' Holds the program-wide state as public module fields, plus the startup routine that fills many
' of them. Set_Variable_Default_Values builds a per-user folder tree under the Documents folder
' and copies files shipped beside the executable into it. It then loads saved settings into these
' fields. A machine identifier is built from the first IP-enabled network adapter's address and
' the processor id, and can be passed through clsCrypto. Any code in the program can read or
' change these fields directly, and the folder fields stay empty until the startup routine runs.
' Smaller helpers add numbered status lines to the main form, test whether the internet can be
' reached, and strip colour codes from player names.
#Region " Imports "

Imports System.Data.OleDb
Imports System.IO
Imports System.Management

#End Region

Module modGlobal

#Region " Public Variables "

    'General
    Public sAppName As String = "RconMax(WW)"
    ''' <summary>
    ''' Taken from the running assembly's product version, so it follows the build rather than being
    ''' typed here.
    ''' </summary>
    Public sAppVer As String = Application.ProductVersion
    Public bIsBeta As Boolean = False
    ''' <summary>
    ''' Declared without a type, so it is an Object holding the integer 1000.
    ''' </summary>
    Public iSplashScreenDuration = 1000
    ''' <summary>
    ''' Empty until Set_Variable_Default_Values calls MakeSystemID; after that it holds the
    ''' encrypted ID or the marker "SYSTEM_ID_ERROR".
    ''' </summary>
    Public sSystemID As String = "" 'Alphanumeric text that identifies the host system
    Public bRegistered As Boolean = False

    ''' <summary>
    ''' Fixed when the module is first initialised; System_Info_Add measures elapsed seconds from
    ''' this moment.
    ''' </summary>
    Public dtAppStartTime As DateTime = Now 'Will be used to track lifetime of the app for DEBUGGING
    Public sAppPriority As String = "high"
    ''' <summary>
    ''' Rewritten by Ping_The_Web each time its ping call completes; a ping call that throws leaves
    ''' the earlier value in place.
    ''' </summary>
    Public bCanSeeTheWeb As Boolean = False 'For donations / help / prompt registration etc
    ''' <summary>
    ''' Running count that System_Info_Add uses to number each status line; nothing here ever lowers
    ''' it.
    ''' </summary>
    Public iSystemInfoItemCounter As Integer = 0

    Public bUseSocketSendDoEvents As Boolean = False

    Public MyColourDataDirtyBG As Color
    Public MyColourDataCleanBG As Color
    Public MyColourDataDirtyText As Color
    Public MyColourDataCleanText As Color

    Public bUseToolTips As Boolean = True

    Public bNextMapAnnounce As Boolean = False
    Public sNextMapRotationCurrent As String = ""
    Public sNextMapRotationFull As String = ""
    Public sNextMapMapName As String = ""
    Public sNextMapGameType As String = ""
    Public dNextMapLastAnnounced As DateTime = Now()
    Public iNextMapAnnounceFreq As Integer = 15


    Public SSponsorsName As String = "Sponsor-Hosting"
    Public sSponsorsWebAddress As String = "www.sponsor-hosting.example\"
    Public sSponsorsText As String = "sponsor-hosting.example for all your gaming needs"

    'MAX WEB 
    Public sRconMaxWebAddress As String = "www.servertool.example"
    Public sRconMaxDlWebAddress As String = "www.servertool.example/rmvb/viewcategory.php?moduleid=29"
    Public sRconMaxWikiWebAddress As String = "www.servertool.example/wiki"
    Public sRconMAXDonationsWebAddress As String = "http://www.servertool.example/rmvb/modules/Donate/index.php"
    Public sRconMAXRegisterWebAddress As String = "http://www.servertool.example/rmvb/modules/Donate/index.php"

    'FOLDERS
    Public sFolderAppPath As String = ""
    Public sFolderUserDocs As String = ""
    Public sFolderUserDocsMax As String = ""
    Public sFolderLanguage As String = ""
    Public sFileLanguage As String = ""
    Public sFoldersServer As String = ""
    Public sFoldersServerName As String = ""
    Public sFolderDataFile As String = ""
    ''' <summary>
    ''' Initialised from the constant sDbName, so the user's copy and the copy shipped beside the
    ''' executable share one file name.
    ''' </summary>
    Public sFileDataFile As String = sDbName
    Public sFileUserMaps As String = "usermaps.txt"
    Public sFolderUserMaps As String = ""
    Public sFolderErrorLog As String = ""

    Public sFolderServerCurrent As String = ""

    Public sFolderPbucon As String = ""
    Public sFilePbuconExe As String = "pbucon.exe"
    Public sFilePbuconEula As String = "pbeula.txt"
    Public sFilePbuconLicense As String = "PBUCON License Agreement.txt"
    Public sFilePbuconINI As String = "rmax.ini"
    Public sFilePbuconLOG As String = "rmax.log"
    Public sFileLcmArchive As String = ""

    'WEB CONNECTION
    Public sWebConnectionString As String = ""

    'DATABASE
    Public MyDataFileConnection As OleDbConnection
    Public MyDataFileConnectionString As String
    Public MyConnection As OleDbConnection
    Public MyConnectionString As String
    Public MyCommand As OleDbCommand
    Public MyDataReader As OleDbDataReader
    Public Const sDbName As String = "rconmax_datafile_0001.max"
    Public sDBverCheck As String = ""
    Public Const sDatabasePassword As String = "<DATA_FILE_PASSWORD>"

    'Current Server
    Public sCurrentServerNumber As String = "?"
    Public sCurrentServerFileName As String = ""
    Public sCurrentServerName As String = ""
    Public sCurrentServerIP As String = ""
    Public sCurrentServerPort As String = ""
    Public sCurrentServerRconPassword As String = ""
    Public sServerMaintenance As String = "ADD"

    'SERVER SOCKET
    Public dConnectTime As DateTime
    Public bFirstConnect As Boolean = True
    Public bManualMessage As Boolean = False

    Public iAmIConnected As Integer = 0 '0 = not connected | 1 = connected | -1 = can't connect
    Public dLastMessageTime As DateTime = Now
    Public bAdminMessages As Boolean = False

    'DIAG MESSAGE QUEUE
    Public MessageQ(1, 0)
    Public bAddingDataToMessageQ As Boolean = False

    'Message Constructs
    Public Const sRconPreFix As String = "ÿÿÿÿrcon" '[4 x 255 characters followed by RCON]
    Public bUseMessageSeperator As Boolean = True
    Public Const sMessageSeperator As String = "++++++++++++++++++++++++++++++++++++++++"

    'PLAYER LIST
    Public RawPlayerArray(0) As Object
    Public bPlayerDataReadyToProcess As Boolean = False
    Public bPlayerDataFound As Boolean = False
    Public bPlayerFirstNewRow As Boolean = True
    Public bPlayerNameNoColour As Boolean = True ' False = Keep colours | True = Remove colours
    Public bPlayerShowGUID As Boolean = False
    Public bPlayerShowFullData As Boolean = False
    Public iPlayerListUpdateInterval As Integer
    Public bPlayerListAutoUpdate As Boolean = False

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so this untyped array has 2 rows by 8 columns of
    ''' Object.
    ''' </summary>
    Public PlayerQuickMessage(1, 7)

    Public bPlayerMessageWhisper As Boolean = False 'True = Whisper to player [PM (Player, Message)] False = admin message [say, Message]

    'Data Change Monitoring
    Public DC As New clsDataChange

    Public sAdminName As String = ""
    Public bAdminNameUseAsPrefix As Boolean = False

    'lcm Variables
    Public bLcmAutoScoll As Boolean = False
    Public bLcmMonitor As Boolean = False
    Public bLcmHidePbucon As Boolean = True
    Public bLcmAutoCheckIp As Boolean = True
    Public sLcmMyIp As String = ""
    Public iLcmMyPort As Integer = 0

    'PBUCON
    Public iPBuconProcessID As Integer = 0
    Public iPbuconLogLastRow As Integer = 0
    Public dPbuconFileLastDelete As DateTime = Now 'The last time log file data was deleted.

    'lcm DataGridView
    Public iLcmDataGridMaxRows As Integer = 1000


    'lcm
    Public bLcmGreetPlayer As Boolean = False
    Public sLcmPlayerGreeting As String = ""
    Public sLcmMessageWarning As String = ""
    Public sLcmMessageWarningFinal As String = ""
    Public sLcmMessageKickReason As String = ""
    Public bLcmAddUpdates As Boolean = False
    Public bLcmAddUpdatesUseToRemove As Boolean = False
    ''' <summary>
    ''' Inclusive bounds give 2 rows and a single column; with no type given, each element is an
    ''' Object.
    ''' </summary>
    Public LcmWordsBad(1, 0)
    Public LcmWordsGood(0)

    Public bLcmBadWordsExist As Boolean = False
    Public bLcmGoodWordsExist As Boolean = False

    Public iLcmLogReadFreq As Integer = 5
    Public bLcmUseOW As Boolean = True
    Public bLcmUseCW As Boolean = True
    Public bLcmUseKI As Boolean = True
    Public bLcmUseTI As Boolean = True
    Public bLcmUseBI As Boolean = True

    Public iLcmWarnAt As Integer = 1
    Public iLcmKickAt As Integer = 5

    Public sLcmCwKickType As String = "kickonly"

    Public bLcmWhisper As Boolean = False
    Public bLcmCheckChat As Boolean = False
    Public bLcmUseGoodWordList As Boolean = False
    Public bLcmExactMatchGoodWords As Boolean = False
    Public bLcmRemoveSpaces As Boolean = False
    Public bLcmRemoveDupeChar As Boolean = False
    Public bLcmCheckConsoleChat As Boolean = False

    Public iLcmPbuconRowsRead As Integer = 0
    Public iLcmPbuconRowsUsed As Integer = 0

    Public bLcmRemoveTagsFromChat As Boolean = True
    Public iLcmBindCheckMode As Integer = 0
    Public iLcmBindCheckFreq As Integer = 10
    ''' <summary>
    ''' Starts twenty minutes before module initialisation, so the stored time is already in the
    ''' past when the program begins.
    ''' </summary>
    Public dLcmBindCheckNextCheck As DateTime = Now.AddMinutes(-20)

    Public bLcmSaveChatToArchive As Boolean = False
    Public sLcmArchiveDelimiter As String = "|"

    Public bLcmSendPbSsMessage As Boolean = False
    Public sLcmRowFilter As String = ""
    Public bLcmShowJoinLeave As Boolean = False
    Public bLcmShowQuickChat As Boolean = False
    Public sLcmPlayerToHighLight As String = ""

    'In-Game Administration
    Public bRaEnabled As Boolean = False

    'Create DataTables
    Public dtLcmChat As New DataTable
    Public dcLcmChatC1 As New DataColumn
    Public dcLcmChatC2 As New DataColumn
    Public dcLcmChatC3 As New DataColumn
    Public dcLcmChatC4 As New DataColumn
    Public dcLcmChatC5 As New DataColumn
    Public dcLcmChatC6 As New DataColumn
    Public dcLcmChatC7 As New DataColumn


    Public dtLcmPlayers As New DataTable
    Public dcLcmPlayerC1 As New DataColumn
    Public dcLcmPlayerC2 As New DataColumn
    Public dcLcmPlayerC3 As New DataColumn
    Public dcLcmPlayerC4 As New DataColumn
    Public dcLcmPlayerC5 As New DataColumn
    Public dcLcmPlayerC6 As New DataColumn
    Public dcLcmPlayerC7 As New DataColumn
    Public dcLcmPlayerC8 As New DataColumn


    Public dtRaPlayers As New DataTable
    Public dcRaPlayerC0 As New DataColumn
    Public dcRaPlayerC1 As New DataColumn
    Public dcRaPlayerC2 As New DataColumn
    Public dcRaPlayerC3 As New DataColumn
    Public dcRaPlayerC4 As New DataColumn
    Public dcRaPlayerC5 As New DataColumn
    Public dcRaPlayerC6 As New DataColumn
    Public dcRaPlayerC7 As New DataColumn
    Public dcRaPlayerC8 As New DataColumn
    Public dcRaPlayerC9 As New DataColumn
    Public dcRaPlayerC10 As New DataColumn
    Public dcRaPlayerC11 As New DataColumn
    Public dcRaPlayerC12 As New DataColumn


    'AUTO MESSAGES
    Public bAutoMessagesEnabled As Boolean = False
    Public iAutoMessageFreq As Integer = 60
    ''' <summary>
    ''' Declared without a type, so it is an Object that starts as Nothing.
    ''' </summary>
    Public sAutoMessages
    Public iAutoMessageTotal As Integer = 0
    Public iAutoMessageNext As Integer = 0
    ''' <summary>
    ''' Set five minutes before module initialisation, so the last-run time is already that old at
    ''' startup.
    ''' </summary>
    Public dAutoMessageLastRun As DateTime = Now.AddMinutes(-5)

#End Region

#Region " Public Functions and Subs "

    ''' <summary>
    ''' Fills the globals in a fixed order: the system ID, then the per-user folder tree, then
    ''' copies of shipped files, then values from My.Settings. Because of On Error GoTo, the first
    ''' failure skips every later step. In that case, fields loaded near the end keep their declared
    ''' defaults.
    ''' </summary>
    Public Sub Set_Variable_Default_Values()

        'This routine will initialize all variables with default values

        Const sProcName As String = "Setup Default Values"
        Dim sMsg As String = ""
        Dim sErr As String = ""

        On Error GoTo ERROR_OUT


        '[USER DOCUMENTS FOLDERS]
        sSystemID = MakeSystemID()

        sFolderAppPath = Application.StartupPath
        ' Adds a trailing backslash only when the last character is not one. For example, "C:\App"
        ' has length 6 with its last backslash at 3, so it becomes "C:\App\". "C:\App\" has its
        ' last backslash at 7, equal to the length, so it is left alone.
        If InStrRev(sFolderAppPath, "\") < sFolderAppPath.Length Then
            sFolderAppPath &= "\"
        End If

        ' SpecialFolder.Personal resolves to the current user's Documents folder; the same
        ' trailing-backslash rule follows.
        sFolderUserDocs = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        If InStrRev(sFolderUserDocs, "\") < sFolderUserDocs.Length Then
            sFolderUserDocs &= "\"
        End If

        ' Every later folder path is built from this one, so it must be set first; each existence
        ' check only avoids a needless CreateDirectory call.
        sFolderUserDocsMax = sFolderUserDocs & "RconMax\"
        If Not Directory.Exists(sFolderUserDocsMax) Then
            Directory.CreateDirectory(sFolderUserDocsMax)
        End If

        sFolderDataFile = sFolderUserDocsMax & "DataFile\"
        If Not Directory.Exists(sFolderDataFile) Then
            Directory.CreateDirectory(sFolderDataFile)
        End If

        ' Copied only when the user has no data file, so an existing user file is never replaced
        ' by the shipped one. If neither file exists, nothing is copied and no error is raised
        ' here.
        If Not File.Exists(sFolderDataFile & sFileDataFile) Then
            If File.Exists(sFolderAppPath & "DataFile\" & sFileDataFile) Then
                File.Copy(sFolderAppPath & "DataFile\" & sFileDataFile, sFolderDataFile & sFileDataFile)
            End If
        End If

        'gets or creates the current user Error log folder.
        sFolderErrorLog = sFolderUserDocsMax & "Error_Logs\"
        If Not Directory.Exists(sFolderErrorLog) Then
            Directory.CreateDirectory(sFolderErrorLog)
        End If

        'gets or creates the current user Language folder.
        sFolderLanguage = sFolderUserDocsMax & "Languages\"
        If Not Directory.Exists(sFolderLanguage) Then
            Directory.CreateDirectory(sFolderLanguage)
        End If

        ' The language file name comes straight from saved settings and is not checked against the
        ' folder here.
        sFileLanguage = My.Settings.sFileLanguage

        ' Unlike the data file, english.max is refreshed from the shipped copy on every call when
        ' that copy exists. The old copy is deleted first because File.Copy without an overwrite
        ' flag fails when the target already exists.
        If File.Exists(sFolderAppPath & "Languages\english.max") Then
            If File.Exists(sFolderLanguage & "english.max") Then
                File.Delete(sFolderLanguage & "english.max")
            End If

            File.Copy(sFolderAppPath & "Languages\english.max", sFolderLanguage & "english.max")
        End If

        'gets or creates the current user Servers folder.
        sFoldersServer = sFolderUserDocsMax & "Servers\"
        If Not Directory.Exists(sFoldersServer) Then
            Directory.CreateDirectory(sFoldersServer)
        End If

        'gets or creates the current user PBUCON folder.
        sFolderPbucon = sFolderUserDocsMax & "Pbucon\"
        If Not Directory.Exists(sFolderPbucon) Then
            Directory.CreateDirectory(sFolderPbucon)
        End If

        'Copies PBUCON to the new User Docs pbucon folder
        If Not File.Exists(sFolderPbucon & sFilePbuconExe) Then
            If File.Exists(sFolderAppPath & "pbucon\" & sFilePbuconExe) Then
                File.Copy(sFolderAppPath & "pbucon\" & sFilePbuconExe, sFolderPbucon & sFilePbuconExe)
            End If
        End If

        If Not File.Exists(sFolderPbucon & sFilePbuconLicense) Then
            If File.Exists(sFolderAppPath & "pbucon\" & sFilePbuconLicense) Then
                File.Copy(sFolderAppPath & "pbucon\" & sFilePbuconLicense, sFolderPbucon & sFilePbuconLicense)
            End If
        End If

        If Not File.Exists(sFolderPbucon & sFilePbuconEula) Then
            If File.Exists(sFolderAppPath & "pbucon\" & sFilePbuconEula) Then
                File.Copy(sFolderAppPath & "pbucon\" & sFilePbuconEula, sFolderPbucon & sFilePbuconEula)
            End If
        End If

        'GUI DEFAULT VALUES
        bUseToolTips = My.Settings.bUseToolTips

        MyColourDataCleanBG = My.Settings.ColourDataCleanBG
        MyColourDataDirtyBG = My.Settings.ColourDataDirtyBG
        MyColourDataCleanText = My.Settings.ColourDataCleanText
        MyColourDataDirtyText = My.Settings.ColourDataDirtyText

        ' Built by appending each key=value part to the current value of sWebConnectionString,
        ' which is declared empty.
        sWebConnectionString = sWebConnectionString & "Database=<WEB_DATABASE_NAME>;"
        sWebConnectionString = sWebConnectionString & "Data Source=db.gamedata.example;"
        sWebConnectionString = sWebConnectionString & "User Id=<WEB_DATABASE_USER>;"
        sWebConnectionString = sWebConnectionString & "Password=<WEB_DATABASE_PASSWORD>"

        ' The remaining assignments copy saved user settings over the declared defaults of the
        ' matching globals.
        bNextMapAnnounce = My.Settings.bAnnounceMap
        iNextMapAnnounceFreq = My.Settings.iAnnounceMapInterval

        bPlayerNameNoColour = My.Settings.bPlayerNoColour
        bPlayerShowGUID = My.Settings.bPlayerShowGUID
        bPlayerShowFullData = My.Settings.bPlayerShowFullData
        iPlayerListUpdateInterval = My.Settings.iPlayerListUpdateInterval
        bPlayerListAutoUpdate = My.Settings.bPlayerListAutoUpdate

        bLcmAutoCheckIp = My.Settings.bLcmAutoCheckIp
        bLcmHidePbucon = My.Settings.bLcmHidePbucon

        ' Leaves before the label, so the handler runs only after an error.
        Exit Sub

ERROR_OUT:

        ' The error number and description go to the error log first; then the user sees a box
        ' pointing to the wiki and forum, and no later setup step resumes.
        sErr = "ERROR - " & Err.Number & " " & Err.Description
        Write_To_Error_Log(sProcName, sErr, sMsg)
        Dim lErrNo As Integer = Err.Number
        
        sMsg = "There was an error during the " & sProcName & " process."
        sMsg = sMsg & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sMsg = sMsg & vbNewLine & "You may also go to the support " & sAppName & " forum for help."

        MsgBox(sMsg, MsgBoxStyle.Exclamation, sAppName)

    End Sub

    ''' <summary>
    ''' Busy-waits on the calling thread until a fixed number of clock ticks has passed, keeping the
    ''' CPU busy and blocking that thread meanwhile.
    ''' </summary>
    Public Sub DelayMe()
        'DEBUGGING TOOL

        Dim EndTime As DateTime
        Dim EndSeconds As DateTime
        Dim TotalDelay As Long
        Dim StartTicks As Long
        Dim StopTicks As Long
        Dim DiffTicks As Long

        ' The string is converted to the Long 6,000,000; at 100 nanoseconds per .NET tick that is
        ' about 0.6 seconds.
        TotalDelay = "6000000"

        StartTicks = System.DateTime.Now.Ticks
        StopTicks = System.DateTime.Now.Ticks

        Dim TotalSeconds As Long = DateDiff(DateInterval.Second, EndTime, EndSeconds)

        DiffTicks = StopTicks - StartTicks

        ' The loop exits only on the tick difference; TotalSeconds is recomputed on each pass but
        ' never tested.
        Do While DiffTicks < TotalDelay
            StopTicks = System.DateTime.Now.Ticks
            DiffTicks = StopTicks - StartTicks
            EndSeconds = Now
            TotalSeconds = DateDiff(DateInterval.Second, EndTime, EndSeconds)
        Loop

    End Sub

    ''' <summary>
    ''' Pings a fixed public host with a 1000 ms timeout, stores the result in the shared
    ''' bCanSeeTheWeb, and returns the same value.
    ''' </summary>
    Public Function Ping_The_Web() As Boolean
        'Checks to see the user has a internet connection

        On Error GoTo ERROR_OUT

        Dim ReturnVal As Boolean
        Dim sErr As String = ""
        Dim sMsg As String = ""
        Const sProcName As String = "Ping the web"

        If My.Computer.Network.Ping("www.google.com", 1000) Then
            bCanSeeTheWeb = True
        Else
            bCanSeeTheWeb = False
        End If

        Return bCanSeeTheWeb

' Reached only when the ping call throws. The error is logged and False is returned, while
' bCanSeeTheWeb keeps whatever it held before.
ERROR_OUT:

        sMsg = "Problem pinging the web."

        sErr = "ERROR - " & Err.Number & " " & Err.Description
        Write_To_Error_Log(sProcName, sErr, sMsg)
        Dim lErrNo As Integer = Err.Number
        ReturnVal = False
        Err.Clear()

        Return ReturnVal

    End Function

    ''' <summary>
    ''' Returns the raw ID, or by default the ID encrypted by clsCrypto. Any exception, including a
    ''' MAC string shorter than 12 characters, returns "SYSTEM_ID_ERROR".
    ''' </summary>
    Public Function MakeSystemID(Optional ByVal Crypto As Boolean = True)

        On Error GoTo ERROR_OUT

        Dim sRawSystemId As String = ""
        Dim sCryptSystemId As String = ""
        Dim MyCrypto As clsCrypto
        Dim sProcessor As String = ""

        Dim sMACAddress As String = ""

        sProcessor = GetProcessorId()
        sMACAddress = GetMACAddress()

        ' The processor id sits between the two halves of the address. For example, MAC
        ' "001A2B3C4D5E" and processor P give "001A2B-P-3C4D5E". The MAC error marker gives
        ' "MACADD-P-ERRORX".
        sRawSystemId = sMACAddress.Substring(0, 6) & "-" & sProcessor & "-" & sMACAddress.Substring(6, 6)

        If Crypto Then
            MyCrypto = New clsCrypto
            sCryptSystemId = MyCrypto.EncryptString128Bit(sRawSystemId, "<SYSTEM_ID_KEY>")
            MyCrypto = Nothing
            Return sCryptSystemId
        Else
            Return sRawSystemId
        End If

ERROR_OUT:

        Return "SYSTEM_ID_ERROR"

    End Function

    ''' <summary>
    ''' Queries WMI for Win32_Processor instances; each pass overwrites the result, so the last
    ''' processor listed wins. With no instances it returns an empty string, and on an exception it
    ''' returns "PROCESSORERROR".
    ''' </summary>
    Public Function GetProcessorId()
        On Error GoTo ERR_OUT

        Dim moReturn As ManagementObject
        Dim moSearch As ManagementObjectSearcher
        Dim moQuery As SelectQuery

        Dim sProcessString As String = String.Empty

        moQuery = New SelectQuery("Win32_processor")
        moSearch = New ManagementObjectSearcher(moQuery)

        For Each moReturn In moSearch.Get
            sProcessString = moReturn("processorId").ToString()
        Next

        Return sProcessString

ERR_OUT:

        Return "PROCESSORERROR"

    End Function

    ''' <summary>
    ''' Returns the address of the first network adapter configuration that reports IPEnabled, with
    ''' colons removed, e.g. "00:1A:2B:3C:4D:5E" becomes "001A2B3C4D5E".
    ''' </summary>
    Public Function GetMACAddress() As String
        On Error GoTo ERR_OUT

        Dim clsMc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim queryCollection As ManagementObjectCollection = clsMc.GetInstances
        Dim ResultMacAddress As String = String.Empty

        For Each queryObj As ManagementObject In queryCollection
            ' Once an address is found, later adapters are skipped, so the enumeration order
            ' decides which adapter is used.
            If ResultMacAddress.Equals(String.Empty) Then
                If CBool(queryObj("IPEnabled")) Then
                    ResultMacAddress = queryObj("MacAddress").ToString
                End If
                queryObj.Dispose()
            End If
            ResultMacAddress = ResultMacAddress.Replace(":", String.Empty)
        Next

        ' "MACADDERRORX" is twelve characters, the length of a colon-free address, so
        ' MakeSystemID's Substring(0, 6) and Substring(6, 6) still succeed on it.
        If ResultMacAddress.Length = 0 Then
            Return "MACADDERRORX"
        Else
            Return ResultMacAddress
        End If

ERR_OUT:

        Return "MACADDERRORX"

    End Function

    ''' <summary>
    ''' Adds a line of the form "count (seconds since start) message" to the main form's status
    ''' list. For example, the third call made 12 seconds after startup adds "3 (12) message".
    ''' </summary>
    Public Sub System_Info_Add(ByVal sMessage As String)

        Dim sValue As String = ""

        iSystemInfoItemCounter = iSystemInfoItemCounter + 1

        sValue = iSystemInfoItemCounter

        sValue = sValue & " (" & DateDiff(DateInterval.Second, dtAppStartTime, Now) & ")"

        sValue = sValue & " " & sMessage

        frmRconMax.lbSettingsStatusInfo.Items.Add(sValue)

    End Sub

    ''' <summary>
    ''' Removes every caret that is followed by a digit, together with that digit, and restarts the
    ''' search from the front after each removal. Tracing "^1Bob^2X": the leading code is cut to
    ''' give "Bob^2X", then the caret at 4 is cut to give "BobX", and no caret is left.
    ''' </summary>
    Public Function NoColour(ByVal sNoColour As String)
        'Most players have a colours in their name to identify their clan, country, first name, last name etc...
        'This routine will remove all colour text and return the player name. ^xd = where x is a number 0 -> 9 and d is the first letter of the players name.

        Dim sNoColourWorking As String = sNoColour 'returned temp name
        Dim lPosColour As Integer

        lPosColour = InStr(1, sNoColour, "^")

        Do While lPosColour > 0
            ' Mid returns an empty string for a caret at the very end, and IsNumeric of that is
            ' False, so a trailing caret is kept.
            If IsNumeric(Mid(sNoColour, lPosColour + 1, 1)) Then
                If lPosColour = 1 Then
                    'Process junk in player name
                    sNoColour = Mid(sNoColour, 3)
                    lPosColour = InStr(sNoColour, "^")
                Else
                    If lPosColour > 1 Then
                        sNoColourWorking = Mid(sNoColour, 1, lPosColour - 1)
                    End If
                    ' Joins the text before the caret with the text after the digit, dropping just
                    ' those two characters.
                    sNoColourWorking = sNoColourWorking & Mid(sNoColour, lPosColour + 2, sNoColour.Length)
                    sNoColour = sNoColourWorking
                    lPosColour = InStr(sNoColour, "^")
                    sNoColourWorking = ""
                End If
            Else
                ' A caret followed by anything other than a digit stays in the name, and the
                ' search resumes one character further on.
                lPosColour = InStr(lPosColour + 1, sNoColour, "^")
            End If
        Loop

        Return sNoColour

    End Function

#End Region

End Module
