' Checks whether the running copy is behind a version published online and writes the result to
' the settings text box, also showing a message box when the copy is out of date or the check
' fails. Updates_Check takes the remote version text from Version_Online_Check and compares it
' with sAppVer after both are normalized to fixed-width digit strings. Get_Value extracts the part
' of a key=value line after the equals sign.
#Region " IMPORTS "
Imports System
Imports System.Net.Sockets

#End Region ' IMPORTS

#Region " MAIN "

Module modUpdates

#Region " DECLARATIONS "

    '*********************************************
    '*** DECLARE PRIVATE VARIABLES
    '*********************************************
    Private myWebClient As New System.Net.WebClient()

    Public Sub Updates_Check()
        On Error GoTo ERROR_HANDLER
        Dim sProcName As String = ""
        Dim sMsg As String = ""
        Dim sRxData As String

        Dim sServerVer As String = ""
        Dim sClientVer As String = ""

        Dim AryTmpString() As String
        Dim sPackage As String


        sRxData = Version_Online_Check()

        ' An empty or "ERROR" result from Version_Online_Check means the check failed, and no
        ' comparison is made.
        If sRxData = "" Or sRxData = "ERROR" Then
            sMsg = "Unable to check file versions at this time."
            sMsg &= vbCrLf
            sMsg &= "Please try again later."

            frmRconMax.txtSettingsUpdates.Text = sMsg
            MsgBox(sMsg)
            Exit Sub
        End If

        sServerVer = ""
        sClientVer = ""
        ' Each dotted part is padded to three digits and concatenated, so a plain string compare
        ' orders versions numerically: 1.2.10 gives 001002010, which sorts after 1.2.9 as
        ' 001002009. A part that is not numeric makes CInt fail into the error handler.
        AryTmpString = sRxData.Split(".")
        For Each sPackage In AryTmpString
            sServerVer &= Format(CInt(sPackage), "000")
        Next

        AryTmpString = sAppVer.Split(".")
        For Each sPackage In AryTmpString
            sClientVer &= Format(CInt(sPackage), "000")
        Next

        '**Bring versions together

        If sClientVer < sServerVer Then
            frmRconMax.txtSettingsUpdates.Text = sAppName & " OUT OF DATE" & vbCrLf & "Please download version " & sRxData
            sMsg = "Your copy of the " & sAppName & " is out of date."
            sMsg = sMsg & vbCrLf & "Please visit " & sRconMaxWebAddress & " and download"
            sMsg = sMsg & vbCrLf & "the latest version " & sRxData
            MsgBox(sMsg)

        Else
            frmRconMax.txtSettingsUpdates.Text = sAppName & " " & sAppVer & " is up to date."

        End If


        Exit Sub
ERROR_HANDLER:
        Dim ErrNum As Integer = Err.Number

        Select Case ErrNum
            ' Error 5 is shown as a failure to reach the web address; any other error shows its
            ' number and description.
            Case 5
                frmRconMax.txtSettingsUpdates.Text = "Unable to connect to " & sRconMaxWebAddress & " at this time. Please try again later." & vbCrLf _
                    & vbCrLf & "If this problem persists please check the " & sAppName & " support forum at " & sRconMaxWebAddress & " for help."
            Case Else
                frmRconMax.txtSettingsUpdates.Text = "Error " & Err.Number & " " & Err.Description & vbCrLf & vbCrLf & "If this problem persists please check the " & sAppName & " support forum at " & sRconMaxWebAddress & " for help."
        End Select
    End Sub

    ''' <summary>
    ''' Returns the trimmed text after the first equals sign, so "ver = 1.2.3" gives "1.2.3"; a line
    ''' with no equals sign gives "No Data".
    ''' </summary>
    Private Function Get_Value(ByVal sDataLine) As Object
        Dim sResults As String = ""

        Dim iLoc As Integer = 0


        '**GET VALUE FROM STRING**
        iLoc = InStr(sDataLine, "=")
        If iLoc > 0 Then
            ' InStr is 1-based, so adding one starts Mid just past the equals sign.
            iLoc = iLoc + 1
            sResults = Mid(sDataLine, iLoc).Trim
            Return sResults
        Else
            Return "No Data"
        End If

    End Function
#End Region ' DECLARATIONS

#Region " Handlers "
#End Region ' Handlers

#Region " FUNCTIONS / SUBS "
#End Region ' FUNCTIONS / SUBS

End Module
#End Region ' MAIN
