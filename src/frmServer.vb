''' <summary>
''' Provides the dialog for adding a game server or editing the current one. It reads each field's
''' value from globals and writes it back to them. On load it applies language texts from a
''' database, restores the saved window position and fills the fields according to the mode in
''' sServerMaintenance. OK checks name, IP, port and Rcon password in that order. It then builds a
''' four-line "key=value" block and hands it to Create_Server_File, either for a new server or over
''' the current server's file. Key filters on each box limit what can be typed.
''' </summary>
Public Class frmServer

    ''' <summary>
    ''' Shared tooltip: Load_Language sets its texts and turns it on or off, and Set_Up_The_Form
    ''' sets its timing and balloon style afterwards.
    ''' </summary>
    Dim MyToolTip As New ToolTip

#Region "FormEvents"
    Private Sub frmServer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saved on every close, including OK and Cancel, which both call Me.Close, so the next
        ' Load can put the dialog back in the same place.
        My.Settings.frmServerPoint = Me.Location
    End Sub
    Private Sub frmServer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' English is applied first and the chosen language second, so any control the chosen file
        ' has no row for keeps its English text instead of its designer text.
        If sFileLanguage <> "english.max" Then    ' Setting this first so if Language_Data table is not present for some reason there will be a failsafe.
            Call Load_Language(sFolderLanguage & "english.max")
        End If
        Call Load_Language(sFolderLanguage & sFileLanguage)

        Me.Location = My.Settings.frmServerPoint

        ' Runs after both language loads, so the captions and field values it sets are not
        ' overwritten by them.
        Call Set_Up_The_Form()
    End Sub
    Private Sub Set_Up_The_Form()

        ' The caption check ignores case. The field fill below matches only the exact upper-case
        ' "EDIT", so any other value, including "edit", clears the boxes.
        If UCase(sServerMaintenance) = "ADD" Then       ' Setting the Form caption bar to describe what we do in this form
            Me.Text = "Add Server"
        Else
            Me.Text = "Edit Server"
        End If

        With MyToolTip                                  ' ToolTip Settings
            .AutomaticDelay = 2000
            .AutoPopDelay = 5000
            .InitialDelay = 2000
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .UseAnimation = True
            .UseFading = True
            .ShowAlways = True
        End With

        If sServerMaintenance = "EDIT" Then
            txtServerName.Text = sCurrentServerName
            txtServerIP.Text = sCurrentServerIP
            txtServerPort.Text = sCurrentServerPort
            txtServerRconPassword.Text = sCurrentServerRconPassword
        Else
            txtServerName.Text = ""
            txtServerIP.Text = ""
            txtServerPort.Text = ""
            txtServerRconPassword.Text = ""
        End If

    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Each call opens the given language database and reads this form's rows into a 3-by-n array.
    ''' It then collects every control on the form, nested ones included, and applies each row whose
    ''' ControlName matches. The database is closed on success and on error.
    ''' </summary>
    Private Sub Load_Language(ByVal sDataBasePath As String)

        ' The array holds ControlName, TextValue and TextType for each row

        Open_Database(sDataBasePath)
        Dim LoadLanguage(2, 0) As Object
        Dim sSQL As String = ""
        Dim lCharLocation As Integer
        Dim fm As String = ""
        Dim ControlName As String = ""
        Dim TextType As String = ""
        Dim TextValue As String = ""
        Dim FormName As String = Me.Name
        'Database is now open with connection MyConnection'

        sSQL = "SELECT FormName, ControlName, TextType, TextValue FROM Language_Data WHERE FormName = """ & FormName & """"

        ' A missing table or an unreadable row ends the load; the texts already set stay.
        On Error GoTo Load_Language_Error
        MyCommand = New OleDb.OleDbCommand(sSQL, MyConnection)
        MyDataReader = MyCommand.ExecuteReader

        While MyDataReader.Read = True
            fm = CStr(MyDataReader.Item("FormName"))
            ControlName = CStr(MyDataReader.Item("ControlName"))
            TextType = CStr(MyDataReader.Item("TextType"))
            ' Rows with a null or empty TextValue are skipped, so a blank entry never wipes a text
            ' set by an earlier load.
            If IsDBNull(MyDataReader.Item("TextValue")) Then
            Else
                TextValue = CStr(MyDataReader.Item("TextValue"))
                If TextValue = "" Then
                Else
                    'While there are carriage returns left it keeps replacing them'
                    Do While InStr(TextValue, "<CR>") > 0
                        ' Replace swaps every "<CR>" at once, so the loop body runs a single time
                        ' for any text that contains the marker.
                        lCharLocation = InStr(TextValue, "<CR>")    ' Checking to see if there are any carriage returns to change
                        '<CR> is a delimeter in texts, it will replace the delimter with a vbCrlf
                        TextValue = TextValue.Replace("<CR>", ControlChars.NewLine)
                    Loop
                    'if the LoadLanguage(0,0) is empty then it does not use ReDim'
                    If LoadLanguage(0, 0) Is Nothing Then
                    Else
                        ' The first stored row goes into the existing column 0 without growing the
                        ' array, and each later row adds one column. With no stored rows, column 0
                        ' stays Nothing and matches no named control.
                        ReDim Preserve LoadLanguage(2, UBound(LoadLanguage, 2) + 1)
                    End If
                    LoadLanguage(0, UBound(LoadLanguage, 2)) = ControlName
                    LoadLanguage(1, UBound(LoadLanguage, 2)) = TextValue
                    LoadLanguage(2, UBound(LoadLanguage, 2)) = TextType
                End If
            End If
        End While
        MyDataReader.Close()

        Dim AllControls(0) As Control
        Dim Child As Control

        'Gets all the child controls within the form'
        For Each Child In Me.Controls                    'Place Controls in array'
            ' Same pattern as above: the first child fills slot 0, and each further child grows
            ' the array by one.
            If Not AllControls(0) Is Nothing Then
                ReDim Preserve AllControls(AllControls.Length)
            End If
            AllControls(AllControls.Length - 1) = Child
        Next

        Dim TotalControls As Integer = 0
        Dim ArrayPosition As Integer = 0

        TotalControls = AllControls.Length

        'Get all internal child controls (including other containers control 'Panels etc.)'
        Do
            ' Breadth-first walk in which the array serves as its own queue. For example, take 2
            ' top-level controls, one a panel with 3 children. Slots 0 and 1 are read and 3
            ' entries are appended, giving a length of 5. The outer loop then repeats for slots 2
            ' to 4 and stops once no new entries appear.
            Do While ArrayPosition < TotalControls
                For Each Child In AllControls(ArrayPosition).Controls
                    ReDim Preserve AllControls(AllControls.Length)
                    AllControls(AllControls.Length - 1) = Child
                Next
                ArrayPosition += 1
            Loop

            TotalControls = AllControls.Length               'Update the total as more controls have been added'
        Loop While TotalControls > ArrayPosition

        'Applies the texts and ToolTips to the controls'
        For Each c As Control In AllControls
            ' Rows are applied in table order, so if one control has several non-tooltip rows, the
            ' last one read sets its text.
            For i As Integer = 0 To UBound(LoadLanguage, 2)
                If c.Name = LoadLanguage(0, i) Then
                    If LoadLanguage(2, i) = "tooltip" Then
                        MyToolTip.SetToolTip(c, CStr(LoadLanguage(1, i)))
                    Else
                        If TypeOf c Is Label Then
                            ' Labels get a colon appended, so the stored label text should not
                            ' contain one.
                            c.Text = LoadLanguage(1, i) & ":"
                        Else
                            c.Text = LoadLanguage(1, i)
                        End If
                    End If
                End If
            Next
        Next

        If bUseToolTips = True Then
            MyToolTip.Active = True                 ' ToolTip are used
        Else
            MyToolTip.Active = False                ' ToolTips are not used
        End If

        Close_Database()
        ' Leaves before the error label so a successful load does not run the error cleanup.
        Exit Sub

Load_Language_Error:
        ' The reader may be open if a row failed mid-read, so it is closed before the connection.
        If Not MyDataReader Is Nothing Then MyDataReader.Close()
        Close_Database()
    End Sub
#End Region

#Region "Buttons"
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each check that fails shows a message, puts focus on the offending box, where GotFocus
    ''' selects its text, and exits without saving. Later checks are only reached when every earlier
    ''' one passes.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim ServerInfo As String = ""
        Dim strArray As Object
        Dim MsgText As String = ""
        Dim CreatedFileName As String = ""
        Dim strCentuple As String
        Dim bOctet As Byte
        Dim uPort As UShort

        If txtServerName.Text.Trim.Length = 0 Then
            MsgText = "You must enter a Server Name."
            MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
            txtServerName.Focus()
            Exit Sub
        End If

        If txtServerIP.Text.Trim.Length = 0 Then
            MsgText = "You must enter a Server IP Address."
            MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
            txtServerIP.Focus()
            Exit Sub
        Else
            strArray = txtServerIP.Text.Split("."c)
            ' Exactly four dot-separated parts are required: "10.0.0" gives UBound 2 and is
            ' refused.
            If UBound(strArray) = 3 Then
                For Each strCentuple In strArray
                    If Not Byte.TryParse(strCentuple, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, bOctet) Then
                        MsgText = "You must enter a valid Server IP Address."
                        MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
                        txtServerIP.Focus()
                        Exit Sub
                    End If
                Next
            Else
                MsgText = "You must enter a valid Server IP Address."
                MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
                txtServerIP.Focus()
                Exit Sub
            End If
        End If

        If txtServerPort.Text.Trim.Length = 0 Then
            MsgText = "You must enter a Server Port Number."
            MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
            txtServerPort.Focus()
            Exit Sub
        Else
            ' UShort limits the port to 0 to 65535, so "70000" is refused. This check runs on OK
            ' regardless of the key filter, so text that reached the box any other way is still
            ' checked.
            If Not UShort.TryParse(txtServerPort.Text, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, uPort) Then
                MsgText = "You must enter a valid Server Port Number."
                MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
                txtServerPort.Focus()
                Exit Sub
            End If
        End If

        If txtServerRconPassword.Text.Trim.Length = 0 Then
            MsgText = "You must enter an Rcon Password."
            MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sAppName)
            txtServerRconPassword.Focus()
            Exit Sub
        End If

        ServerInfo = "ServerName=" & txtServerName.Text & vbCrLf
        ServerInfo = ServerInfo & "ServerIP=" & txtServerIP.Text & vbCrLf
        ServerInfo = ServerInfo & "ServerPort=" & txtServerPort.Text & vbCrLf
        ServerInfo = ServerInfo & "RconPassword=" & txtServerRconPassword.Text

        Select Case UCase(sServerMaintenance)
            Case "ADD"
                ' When adding, the mode string itself is passed as the first argument. The file
                ' name returned is then used to create that server's default quick-message file.
                CreatedFileName = Create_Server_File(sServerMaintenance, ServerInfo)
                Player_Quick_Messages_Create_Default_File(CreatedFileName)       'Creating the default Player Quick_Message file for this Server also'
            Case "EDIT"
                ' The globals are updated before the file is rewritten, so other parts of the
                ' program that read them see the edited values.
                sCurrentServerIP = txtServerIP.Text
                sCurrentServerName = txtServerName.Text
                sCurrentServerPort = txtServerPort.Text
                sCurrentServerRconPassword = txtServerRconPassword.Text
                Create_Server_File(sCurrentServerFileName, ServerInfo)
        End Select

        ' If the mode is neither ADD nor EDIT in any case, nothing is saved, but the dialog still
        ' closes.
        Me.Close()

    End Sub

#End Region

#Region "Text1KeyPress"
    Private Sub txtServerIP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerIP.GotFocus
        ' Selecting everything on focus means typing replaces the old value, including after a
        ' failed check moves focus here.
        txtServerIP.SelectAll()
    End Sub
    Private Sub txtServerName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerName.GotFocus
        txtServerName.SelectAll()
    End Sub
    Private Sub txtServerPort_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerPort.GotFocus
        txtServerPort.SelectAll()
    End Sub
    Private Sub txtServerRconPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerRconPassword.GotFocus
        txtServerRconPassword.SelectAll()
    End Sub
    ''' <summary>
    ''' Setting Handled drops the key, so only digits and Backspace reach the box.
    ''' </summary>
    Private Sub txtServerPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerPort.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtServerPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerPort.TextChanged
    End Sub
    ''' <summary>
    ''' Digits, dots and Backspace only. How the dots divide the value is checked on OK.
    ''' </summary>
    Private Sub txtServerIP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerIP.KeyPress
        Select Case e.KeyChar.ToString
            Case ".", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Letters, digits, space, Backspace and - _ . ( ) # are accepted. Any other key is dropped.
    ''' </summary>
    Private Sub txtServerName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerName.KeyPress
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack, "-", "_", ".", _
            "(", ")", "#", " ", "a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", _
            "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", _
            "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", _
            "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' No space is on this list, so a space typed here is dropped. This differs from the server
    ''' name box.
    ''' </summary>
    Private Sub txtServerRconPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerRconPassword.KeyPress

        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack, "a", "b", "c", "d", "e", "f", "g", "h", _
            "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", _
            "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", _
            "S", "T", "U", "V", "W", "X", "Y", "Z", "!", "£", "$", "%", "^", "&", "*", "(", ")", "_", _
            "-", "+", "=", "{", "}", "[", "]", ":", ";", "@", "~", "#", "<", ">", ".", ",", "|", "\", "/"
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub txtServerRconPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerRconPassword.TextChanged
    End Sub
#End Region


End Class
