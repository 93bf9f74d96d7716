' Manages the program's database access. It queries a remote MySQL server for the latest version
' and for registration status. It also opens two local Jet databases through module-level OleDb
' connections, MyDataFileConnection and MyConnection, which other code uses between each
' open/close pair. CompactDb relies on the Close_Database/Open_Database pair: it closes
' MyConnection, compacts the file into a copy, swaps the copy in and reopens it. Failures go
' through On Error handlers to Write_To_Error_Log, and the open/close routines also show a message
' box.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports JRO

Module modDataBase

    ''' <summary>
    ''' Returns the ver_value of the "appverWW" row in check_version. It returns "" when the ping
    ''' fails or no such row exists, and "ERROR" when an error is raised. If several rows match, the
    ''' last one read wins.
    ''' </summary>
    Function Version_Online_Check()

        'If we are connected to the server we will check for the latest version available

        On Error GoTo errexit

        Dim sErr, sString As String
        Dim sProcedure As String = "Check Version On Line"
        Dim bOnLine As Boolean
        sErr = "" : sString = ""
        bOnLine = False
        'Check If we are connected to the web we will check for updates
        Dim sReturn As String = ""
        ' A reachability test with a one-second timeout decides whether the server is queried at
        ' all. An exception raised here jumps to errexit, so the result is "ERROR" rather than "".
        If My.Computer.Network.Ping("www.google.com", 1000) Then
            bOnLine = True
        Else
            bOnLine = False
        End If
        sReturn = ""
        If bOnLine = True Then

            Dim MySqlWebCmd As New MySqlCommand
            Dim MySqlWebConnection As New MySqlConnection(sWebConnectionString)
            Dim MySqlWebReader As MySqlDataReader

            MySqlWebCmd.CommandText = "SELECT ver_name, ver_value FROM check_version"
            MySqlWebCmd.Connection = MySqlWebConnection
            MySqlWebConnection.Open()
            MySqlWebReader = MySqlWebCmd.ExecuteReader

            ' Every row is read and filtered here rather than in the SQL.
            While MySqlWebReader.Read
                If MySqlWebReader.GetString(0) = "appverWW" Then
                    sReturn = MySqlWebReader.GetString(1)
                End If
            End While
            MySqlWebConnection.Close()
        End If

        Version_Online_Check = sReturn

        Exit Function

errexit:
        sErr = "ERROR - " & Err.Number & " " & Err.Description
        sString = "Problem checking version on line."
        Call Write_To_Error_Log(sProcedure, sErr, sString)
        Err.Clear()
        ' Callers can tell this value apart from "", which means offline or no matching row.
        Version_Online_Check = "ERROR"
    End Function


    ''' <summary>
    ''' Returns True only when the last row read for sSystemID has id_valid "1". With no matching
    ''' row the loop never assigns, so the function returns the Boolean default, False.
    ''' </summary>
    Function Check_OnLine_Registration() As Boolean

        On Error GoTo errexit

        Dim sProcedure As String = "Check On Loine Registration"
        Dim sErr, sString As String
        Dim MySqlWebCmd As New MySqlCommand
        Dim MySqlWebConnection As New MySqlConnection(sWebConnectionString)
        Dim MySqlWebReader As MySqlDataReader

        sErr = ""
        sString = ""

        MySqlWebCmd.CommandText = "SELECT id_valid FROM reg_key WHERE system_id = @system_id"
        ' The system id is bound as a parameter, not concatenated into the SQL text.
        MySqlWebCmd.Parameters.AddWithValue("@system_id", sSystemID)
        MySqlWebCmd.Connection = MySqlWebConnection
        MySqlWebConnection.Open()
        MySqlWebReader = MySqlWebCmd.ExecuteReader

        While MySqlWebReader.Read
            If MySqlWebReader.GetString(0) = "1" Then
                Check_OnLine_Registration = True
            Else
                Check_OnLine_Registration = False
            End If
        End While
        MySqlWebConnection.Close()

        Exit Function

errexit:
        sErr = "ERROR - " & Err.Number & " " & Err.Description
        sString = "Problem checking on line registration."
        Call Write_To_Error_Log(sProcedure, sErr, sString)
        Dim errH As Integer = Err.Number
        ' Any failure, including an unreachable server, is reported as not registered.
        Check_OnLine_Registration = False
        Err.Clear()
    End Function

    ''' <summary>
    ''' The file path is the plain concatenation of sFolderDataFile and sFileDataFile, so the folder
    ''' must end with a separator; "C:\Data\" &amp; "x.mdb" gives "C:\Data\x.mdb".
    ''' </summary>
    Sub Open_DataFile_Database()

        Dim sProcedure As String = "Open Datafile 1"
        Dim sErr, sString As String
        sErr = "" : sString = ""

        On Error GoTo errexit

        MyDataFileConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0; Data Source=" & sFolderDataFile & sFileDataFile & "; Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        MyDataFileConnection = New OleDbConnection(MyDataFileConnectionString)

        MyDataFileConnection.Open()

        Exit Sub

errexit:
        sErr = "ERROR - " & Err.Number & " " & Err.Description

        sString = "Datafile: " & sFolderDataFile & sFileDataFile
        Call Write_To_Error_Log(sProcedure, sErr, sString)

        Dim errH As Integer = Err.Number

        sErr = "There was an error during the " & sProcedure & " process."
        sErr = sErr & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sErr = sErr & vbNewLine & "You may also go to the support " & sAppName & " forum for help."

        MsgBox(sErr, MsgBoxStyle.Exclamation, sAppName)
        ' A failure here ends the application after the message. Open_Database instead returns and
        ' leaves MyConnection unopened.
        Application.Exit()
    End Sub

    Sub Close_DataFile_Database()

        Dim sProcedure As String = "Close Datafile"
        Dim sErr, sString As String
        sErr = "" : sString = ""

        On Error GoTo errexit

        ' The State check keeps an already closed connection from being closed again. If the
        ' connection was never assigned, reading State raises an error that goes to the handler.
        If MyDataFileConnection.State <> ConnectionState.Closed Then
            MyDataFileConnection.Close()
        End If
        Exit Sub

errexit:
        sErr = "ERROR - " & Err.Number & " " & Err.Description
        Call Write_To_Error_Log(sProcedure, sErr, sString)
        Dim errH As Integer = Err.Number

        sErr = "There was an error during the " & sProcedure & " process."
        sErr = sErr & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sErr = sErr & vbNewLine & "You may also go to the support " & sAppName & " forum for help."

        MsgBox(sErr, MsgBoxStyle.Exclamation, sAppName)

    End Sub

    ''' <summary>
    ''' Each call assigns a new connection to MyConnection without closing the previous one, so
    ''' callers close it first, as CompactDb does.
    ''' </summary>
    Sub Open_Database(ByVal sDataBaseFullPath As String)

        Dim sProcedure As String = "Open Datafile 2"
        Dim sErr, sString As String
        sErr = "" : sString = ""

        On Error GoTo errexit

        MyConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0; Data Source=" & sDataBaseFullPath & "; Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        MyConnection = New OleDbConnection(MyConnectionString)

        MyConnection.Open()

        Exit Sub

errexit:
        sErr = "ERROR - " & Err.Number & " " & Err.Description

        sString = "Datafile: " & sDataBaseFullPath
        Call Write_To_Error_Log(sProcedure, sErr, sString)

        Dim errH As Integer = Err.Number

        sErr = "There was an error during the " & sProcedure & " process."
        sErr = sErr & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sErr = sErr & vbNewLine & "You may also go to the support " & sAppName & " forum for help."

        ' Execution continues after the message, and MyConnection stays unopened.
        MsgBox(sErr, MsgBoxStyle.Exclamation, sAppName)

    End Sub

    Sub Close_Database()

        Dim sProcedure As String = "Close Datafile 2"
        Dim sErr, sString As String
        sErr = "" : sString = ""

        On Error GoTo errexit

        If MyConnection.State <> ConnectionState.Closed Then
            MyConnection.Close()
        End If
        Exit Sub

errexit:
        sErr = "ERROR - " & Err.Number & " " & Err.Description
        Call Write_To_Error_Log(sProcedure, sErr, sString)
        Dim errH As Integer = Err.Number

        sErr = "There was an error during the " & sProcedure & " process."
        sErr = sErr & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sErr = sErr & vbNewLine & "You may also go to the support " & sAppName & " forum for help."

        MsgBox(sErr, MsgBoxStyle.Exclamation, sAppName)
    End Sub

    Sub CompactDb()

        ' The open connection is closed before compacting, which is done on the current database
        ' file.
        If MyConnection.State <> ConnectionState.Closed Then
            Close_Database()
        End If

        Dim db As New JetEngine
        ' The compacted, encrypted copy is written beside the original with a "new_" prefix. No
        ' handler covers this call, so its errors propagate to the caller with MyConnection still
        ' closed.
        db.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFolderServerCurrent & sDbName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD", _
        "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFolderServerCurrent & "new_" & sDbName & ";Jet OLEDB:Engine Type=5; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Encrypt Database=TRUE")

        Try
            ' The original is deleted only if the copy exists. If Move then fails, the message is
            ' shown and the file at the original path is gone.
            If IO.File.Exists(sFolderServerCurrent & "new_" & sDbName) Then
                IO.File.Delete(sFolderServerCurrent & sDbName)
                IO.File.Move(sFolderServerCurrent & "new_" & sDbName, sFolderServerCurrent & sDbName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The database is reopened at the original path whether or not the swap succeeded.
        Open_Database(sFolderServerCurrent & sDbName)
    End Sub

End Module
