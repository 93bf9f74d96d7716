' Keeps one UDP client to a server: it connects, sends commands prefixed with a password, and runs
' a background thread that receives datagrams. Received bytes become text by dropping zero bytes
' and are raised through DataArrival. Server_Data_Arrival hands that text to the UI thread, where
' UpdateRxDataMethod splits it into lines and appends them to the shared two-row MessageQ array.
' Connect_To_Server must run before sending or receiving can work, and it starts the receive
' thread and handler only on the first connect. Socket_Close_Connection closes the socket, which
' breaks the receive loop, and aborts the thread.
Option Explicit On

Imports System.Threading
Imports System
Imports System.Net.Sockets
Imports System.Text


Module modSocket
    ''' <summary>
    ''' Shared by sending and receiving: Send goes to the endpoint fixed by Connect, and the receive
    ''' thread blocks on this same client.
    ''' </summary>
    Public MyUdpSocket As New UdpClient()
    Public MyThread As Thread

    '*********************************************
    '*** SOCKET FUNCTIONS
    '*********************************************
    Public Function Connect_To_Server() As Object

        If sCurrentServerIP.Length < 7 Or Not IsNumeric(sCurrentServerPort) Then
            MsgBox("You must select a server to connect to.", MsgBoxStyle.Exclamation, sAppName)
            Return "NOT CONNECTED"
        End If

        MyUdpSocket.Connect(sCurrentServerIP, sCurrentServerPort)
        ' Only the first connect goes on to start the receive thread and attach the handler; later
        ' calls return here after re-pointing the existing client, so no second thread or
        ' duplicate handler is added by them.
        If bFirstConnect Then
            bFirstConnect = False
        Else
            Return "OK"
        End If


        MyThread = New Thread(AddressOf Get_Server_Data)
        MyThread.Priority = ThreadPriority.Highest
        MyThread.Name = "Server Socket Thread"
        MyThread.Start()
        AddHandler DataArrival, AddressOf Server_Data_Arrival

        Return "OK"
    End Function


    Public Sub Socket_Close_Connection()
        On Error GoTo ERROR_HANDLER
        Dim sProcName As String = "Socket_Close_Connection"


        If (MyUdpSocket Is Nothing) = False Then
            ' Closing the client makes the Receive blocked in Get_Server_Data fail, which ends
            ' that loop; Abort then stops a thread that was not blocked in Receive.
            MyUdpSocket.Close()
        End If
        If (MyThread Is Nothing) = False Then
            MyThread.Abort()
        End If

        Exit Sub

ERROR_HANDLER:
        Dim ErrNum As Integer = Err.Number

        MsgBox("Error" & CStr(Err.Number) & vbCrLf & Err.Description & vbCrLf & "Occured in " & sProcName)
    End Sub

    Public Event DataArrival(ByVal Data As String)
    Public Event Sock_Error(ByVal Description As String)


    ''' <summary>
    ''' Runs on its own thread. The loop has no exit condition, so it ends only when Receive or the
    ''' handler raises an error other than a socket error on an open socket, usually because the
    ''' socket was closed.
    ''' </summary>
    Public Sub Get_Server_Data()
        On Error GoTo ERROR_HANDLER
        Dim sProcName As String = "Get_Server_Data"
        ' Any address with port 0 accepts a datagram from any sender; Receive overwrites it with
        ' the actual source.
        Dim MyRemoteEP As New System.Net.IPEndPoint(System.Net.IPAddress.Any, 0)
        ' The first datagram is handled outside the loop, and the error handler resumes at
        ' RECEIVE_LOOP, so these lines run only once per thread.
        Dim buff As Byte() = MyUdpSocket.Receive(MyRemoteEP)
        Dim ASCII_TextRx As String = System.Text.Encoding.ASCII.GetString(buff)
        RaiseEvent DataArrival(Parse_Received_Bytes(buff))

        Dim sMessage As String = ""
RECEIVE_LOOP:
        Do While True
            Dim ReceivedBytes() As Byte = MyUdpSocket.Receive(MyRemoteEP)

            sMessage = Parse_Received_Bytes(ReceivedBytes)

            ' Raised on this background thread, so handlers cannot touch controls directly;
            ' Server_Data_Arrival marshals the update through Invoke.
            RaiseEvent DataArrival(sMessage)
            ' Sleep(0) yields the rest of the time slice to other ready threads before blocking on
            ' the next Receive.
            Thread.Sleep(0)
        Loop

        Exit Sub
ERROR_HANDLER:
        Dim ErrNum As Integer = Err.Number
        Select Case ErrNum
            Case 5 'INTENTIONAL ABORT
                ' A socket error also comes as 5. One on a socket still open, such as an unreachable
                ' port, does not end the thread.
                Dim SockEx As SocketException = TryCast(Err.GetException(), SocketException)
                ' When this test fails, as with an Interrupted code from Close or a client already
                ' closed, the sub falls through and ends without any message.
                If (SockEx Is Nothing) = False AndAlso SockEx.SocketErrorCode <> SocketError.Interrupted AndAlso (MyUdpSocket.Client Is Nothing) = False Then
                    Resume RECEIVE_LOOP
                End If
            Case Else
                MsgBox("Error " & CStr(Err.Number) & vbCrLf & Err.Description & vbCrLf & "Occured in " & sProcName)
        End Select
    End Sub

    Public Sub Server_Data_Arrival(ByVal sRxData As String)
        On Error GoTo ERROR_HANDLER
        Dim sProcName As String = "Server_Data_Arrival"

        ' Finds the open main form by name so Invoke runs the update on the thread that owns its
        ' controls; if the form is not open, myForm is Nothing and the handler below reports the
        ' error.
        Dim myForm As frmRconMax = Application.OpenForms("frmRconMax")


        '**Update GUI
        myForm.Invoke(New UpdateRxDataHandler(AddressOf UpdateRxDataMethod), sRxData)


        Exit Sub
ERROR_HANDLER:
        Dim ErrNum As Integer = Err.Number
        MsgBox("Error" & CStr(Err.Number) & vbCrLf & Err.Description & vbCrLf & "Occured in " & sProcName)

    End Sub

    ''' <summary>
    ''' Builds text one character per byte and skips zero bytes, so bytes 104, 105, 0, 33 give
    ''' "hi!".
    ''' </summary>
    Private Function Parse_Received_Bytes(ByVal ReceivedBytes() As Byte) As String
        On Error GoTo ERROR_HANDLER
        Dim sProcName As String = "Parse_Received_Bytes"
        Dim iCount As Integer
        Dim sFinalMessage As String = ""

        For iCount = 0 To ReceivedBytes.GetLength(0) - 1
            If ReceivedBytes(iCount).ToString <> 0 Then
                sFinalMessage = sFinalMessage & Chr(ReceivedBytes(iCount).ToString)
            End If
        Next

        Return sFinalMessage

ERROR_HANDLER:
        Dim ErrNum As Integer = Err.Number

        MsgBox("Error" & CStr(Err.Number) & vbCrLf & Err.Description & vbCrLf & "Occured in " & sProcName)
    End Function

    Public Delegate Sub UpdateRxDataHandler(ByVal sRxData As String)
    ''' <summary>
    ''' Runs on the UI thread through Invoke. MessageQ is a 2-by-n array: row 0 holds a line of text
    ''' and row 1 its status. An empty queue is a single column whose text is Nothing, which is why
    ''' both loops test column 0 before growing the array.
    ''' </summary>
    Public Sub UpdateRxDataMethod(ByVal sRxData As String)
        On Error GoTo ERROR_HANDLER
        Dim sProcName As String = "Update Rx Data"
        Dim sTmpMessage As String = ""
        Dim sTmpMessagePrevious As String = ""
        Dim sTmpMessageDisplay As String = ""
        Dim sErrorDescription As String = ""
        Dim sErrorLocation As String = "UpdateRxDataMethod"
        Dim sDate As String
        Dim sTime As String

        Dim iMessageLoc As Integer = 0

        Dim iResponceLoc As Integer = 0
        Dim iResponceCount As Integer = 0

        Dim tmpMessageQ(,) As Object
        Dim sResponce() As String = sRxData.Split(Chr(10))
        Dim sDisplayString As String = ""
        Dim sSingleString As String = ""

        ' Stays True while MessageQ is rebuilt and appended to, and is cleared only after the last
        ' line is added.
        bAddingDataToMessageQ = True

        '**Remove all previous responces
        iResponceLoc = 0

        ReDim tmpMessageQ(1, 0)
        Dim iUBound As Integer = UBound(MessageQ, 2)
        ' Keeps, in order, only entries with nonempty text still marked NEW; columns (a,NEW),
        ' (b,other), (c,NEW) become (a,NEW), (c,NEW).
        For iMessageLoc = 0 To iUBound
            If MessageQ(0, iMessageLoc) <> "" And MessageQ(1, iMessageLoc) = "NEW" Then
                If tmpMessageQ(0, 0) Is Nothing Then
                    tmpMessageQ(0, 0) = MessageQ(0, iMessageLoc)
                    tmpMessageQ(1, 0) = MessageQ(1, iMessageLoc)
                Else
                    ReDim Preserve tmpMessageQ(1, UBound(tmpMessageQ, 2) + 1)
                    tmpMessageQ(0, UBound(tmpMessageQ, 2)) = MessageQ(0, iMessageLoc)
                    tmpMessageQ(1, UBound(tmpMessageQ, 2)) = MessageQ(1, iMessageLoc)
                End If
            End If
        Next
        ReDim MessageQ(1, 0)
        ' MessageQ now refers to the compacted array; if nothing was kept it is one column with
        ' Nothing text, the empty form.
        MessageQ = tmpMessageQ
        ReDim tmpMessageQ(0, 0)

        iResponceLoc = 0
        iResponceCount = sResponce.GetUpperBound(0)

        For Each sTmpMessage In sResponce
            sTmpMessagePrevious = sTmpMessage
            ' Splitting on LF leaves a CR on CRLF-ended lines, so removing it here turns "a" CRLF
            ' "b" CRLF into "a", "b" and a trailing empty piece that the length test below skips.
            sTmpMessage = sTmpMessage.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "")
            If sTmpMessage.Length = 0 Then
                'Skip adding it to the messagequeue
            Else

                If MessageQ(0, 0) Is Nothing Then
                    MessageQ(0, 0) = sTmpMessage
                    MessageQ(1, 0) = "NEW"
                Else
                    ReDim Preserve MessageQ(1, UBound(MessageQ, 2) + 1)
                    MessageQ(0, UBound(MessageQ, 2)) = sTmpMessage
                    MessageQ(1, UBound(MessageQ, 2)) = "NEW"
                End If
                ' bManualMessage is cleared after this batch, so only the lines of one received
                ' datagram are echoed to the response box.
                If bManualMessage = True Then
                    With frmRconMax.txtConnectMessageResponce
                        .Text = .Text & sTmpMessage & vbCrLf
                    End With
                End If

                If bAdminMessages Then
                    frmRconMax.lbAdminMessages.Items.Add(sTmpMessage)
                End If

            End If
        Next

        bManualMessage = False
        bAddingDataToMessageQ = False

        Exit Sub

ERROR_HANDLER:
        sErrorDescription = "ERROR - " & CStr(Err.Number) & " " & Err.Description
        Write_To_Error_Log(sProcName, sErrorDescription, sDisplayString)

        Dim ErrNum As Integer = Err.Number

        MsgBox("Error" & CStr(Err.Number) & vbCrLf & Err.Description & vbCrLf & "Occured in " & sErrorLocation)
    End Sub

    Public Function Socket_Send_Message(ByVal sCommand As String) As Object
        On Error GoTo ERROR_HANDLER
        Dim sProcName As String = "Send Message"
        Dim sErrorDescription As String = ""
        Dim sDisplayString As String = ""
        Dim sErrorLocation As String = "Socket_Send_Message"
        Dim sMessage As String = ""
        Dim strCmd As String = ""

        ' Zero here blocks sending before anything is added to the admin list.
        If iAmIConnected = 0 Then
            MsgBox("Not connected to a server.", MsgBoxStyle.Exclamation, sAppName)
            Return "NOT CONNECTED"
        End If

        Select Case sCommand
            ' Both connect and keepalive send a bare say command rather than their own text; only
            ' the admin-list note differs between them.
            Case "connect"
                'Display Welcome Messages
                sCommand = "say"
                If frmRconMax.lbAdminMessages.Items.Count = 0 And bAdminMessages Then
                    frmRconMax.lbAdminMessages.Items.Add("+++ Connecting to server")
                End If
            Case "keepalive"
                sCommand = "say"
                If bAdminMessages Then
                    frmRconMax.lbAdminMessages.Items.Add("+++ Keep Alive")
                End If
            Case Else
                'Add a message in the Admin window
                If bUseMessageSeperator And bAdminMessages Then
                    frmRconMax.lbAdminMessages.Items.Add(sMessageSeperator)
                End If
                If bAdminMessages Then
                    frmRconMax.lbAdminMessages.Items.Add("+++ " & sCommand)
                End If
                If bUseMessageSeperator And bAdminMessages Then
                    frmRconMax.lbAdminMessages.Items.Add(sMessageSeperator)
                End If
        End Select

        ' The payload is the prefix, the password and the command joined by single spaces: prefix
        ' P, password pw and command status give "P pw status".
        sMessage = sRconPreFix & " " & sCurrentServerRconPassword & " " & sCommand

        ' Encoded with the system default code page rather than ASCII.
        Dim ASCII_SendBuf As Byte() = System.Text.Encoding.Default.GetBytes(sMessage)


        DelayMe()

        ' Send without an endpoint goes to the address set by Connect and raises an error, handled
        ' below, if the client was never connected.
        MyUdpSocket.Send(ASCII_SendBuf, ASCII_SendBuf.Length)

        dLastMessageTime = Now

        If bUseSocketSendDoEvents Then
            Application.DoEvents()
        End If

        Return "OK"

ERROR_HANDLER:
        sDisplayString = "Command: " & sCommand
        sErrorDescription = "ERROR - " & CStr(Err.Number) & " " & Err.Description
        Write_To_Error_Log(sProcName, sErrorDescription, sDisplayString)

        Select Case Err.Number
            ' Error 5 is reported as a lost connection and returns the same NOT CONNECTED text as
            ' the guard above.
            Case 5 'INVALID PROCEDURE CALL OR ARGUMENT
                MsgBox("Error - Not connect to server.", MsgBoxStyle.Exclamation, sAppName)
                Return "NOT CONNECTED"
            Case Else
                MsgBox("Error " & CStr(Err.Number) & vbCrLf & Err.Description & vbCrLf & "Occured in " & sErrorLocation)
        End Select
        Return "ERROR"
    End Function

End Module
