''' <summary>
''' Sends an unban request for a typed player name over the socket. On load the form sets its text
''' box colours, then reads this form's captions and tooltips from the language database. It applies
''' them to controls at any nesting depth. The MyToolTip field collects the tooltip texts, and the
''' global tooltip flag switches it on or off. Close and Cancel both clear the inputs before
''' closing.
''' </summary>
Public Class frmUnBanPlayer

    ''' <summary>
    ''' Receives the texts of language rows whose TextType is "tooltip"; Load_Language sets its
    ''' Active flag at the end.
    ''' </summary>
    Private MyToolTip As New System.Windows.Forms.ToolTip

#Region "Form Load/Close"

#Region "Form Load"
    Private Sub frmUnBanPlayer_Load(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles MyBase.Load

        Me.Text = sAppName + " - UnBan Player"

        ' Set the Background colour of the text box.
        txtUnBanResult.BackColor = MyColourDataCleanBG
        txtUnBanPlayerName.BackColor = MyColourDataCleanBG

        ' Load Language
        Call Me.Load_Language(sFolderLanguage & sFileLanguage)

        txtUnBanPlayerName.Focus()

    End Sub
#End Region

#End Region

#Region "Language"

    ''' <summary>
    ''' Reads every Language_Data row whose FormName matches this form's Name and keeps the rows
    ''' that have text. It then matches them by control name against all controls on the form. Any
    ''' error is logged, the reader and database are closed, and a message box is shown.
    ''' </summary>
    Private Sub Load_Language(ByVal sDataBasePath As String)

        Dim sFunction As String = "Load Language"
        Dim sFormName As String
        Dim sCommand As String
        Dim sMsg As String
        Dim sErrorString As String = ""
        Dim sObjectName As String = ""
        Dim sObjectType As String = ""
        Dim sObjectText As String = ""
        Dim iMaxI As Integer
        Dim bValues(2, 0) As Object
        Dim value() As Control
        Dim i As Integer
        Dim j As Integer

        sMsg = ""
        sErrorString = ""

        On Error GoTo DataError

        Call Open_Database(sDataBasePath)

        ReDim bValues(2, 0)
        sObjectName = ""
        sObjectType = ""
        sObjectText = ""

        sFormName = Me.Name

        sCommand = "SELECT FormName, ControlName, TextType, TextValue " & _
                   "FROM Language_Data " & _
                   "WHERE FormName = ?"
        ' Create the SQL Command Object
        MyCommand = New OleDb.OleDbCommand(sCommand, MyConnection)
        MyCommand.Parameters.AddWithValue("@FormName", sFormName)
        ' Create the Data Reader and associate it to the database
        MyDataReader = MyCommand.ExecuteReader()

        While MyDataReader.Read()

            ' Only ControlName (held in sObjectType) and TextType (held in sObjectText) are used
            ' later; FormName is read but not kept.
            sObjectName = MyDataReader.Item("FormName")
            sObjectType = MyDataReader.Item("ControlName")
            sObjectText = MyDataReader.Item("TextType")

            ' Rows with a null or empty TextValue are skipped, so the control keeps its designer
            ' text.
            If CBool(IsDBNull(MyDataReader.Item("TextValue"))) = True Then Continue While
            sErrorString = MyDataReader.Item("TextValue")

            If sErrorString = "" Then Continue While

            ' Replace the <CR> with a string break.
            While InStr(sErrorString, "<CR>") > 0
                ' Replace converts every marker in one call, so this body runs once per string;
                ' "A<CR>B" becomes A, a line break, B.
                iMaxI = InStr(sErrorString, "<CR>")
                sErrorString = sErrorString.Replace("<CR>", vbCrLf)
            End While

            While InStr(sErrorString, "<APPNAME>") > 0
                sErrorString = sErrorString.Replace("<APPNAME>", sAppName)
            End While

            ' Column 0 is empty only until the first row is stored, so later rows first add a
            ' column. After three rows, the upper bound of dimension 2 is 2. Slot 0 holds the
            ' control name, slot 1 the text and slot 2 the text type.
            If bValues(0, 0) Is Nothing = False Then ReDim Preserve bValues(2, UBound(bValues, 2) + 1)
            bValues(0, UBound(bValues, 2)) = sObjectType
            bValues(1, UBound(bValues, 2)) = sErrorString
            bValues(2, UBound(bValues, 2)) = sObjectText

        End While
        ' Close the DataReader and the connection
        MyDataReader.Close()

        ' Lists the form's direct children first. The loop then appends each listed control's
        ' children and re-reads the length each pass, so newly added controls are walked too. A
        ' form holding one GroupBox with two labels ends with three entries.
        ReDim value(0)
        For Each ctrl As Control In Me.Controls
            If value(0) Is Nothing = False Then ReDim Preserve value(value.Length)
            value(value.Length - 1) = ctrl
        Next
        j = 0
        i = 0
        j = value.Length
        While i < j
            For Each ctrl As Control In value(i).Controls
                ReDim Preserve value(value.Length)
                value(value.Length - 1) = ctrl
            Next
            i += 1
            j = value.Length
        End While

        ' Each control is checked against each stored row, so when one name has several rows, each
        ' is applied in turn.
        For Each lblObject As Control In value
            For i = 0 To UBound(bValues, 2)

                If lblObject.Name = bValues(0, i) Then
                    If bValues(2, i) = "tooltip" Then
                        MyToolTip.SetToolTip(lblObject, bValues(1, i))
                    Else
                        ' Labels get a colon added, so "Name" shows as "Name:"; the GoTo skips the
                        ' plain assignment below.
                        If TypeOf (lblObject) Is Label Then
                            lblObject.Text = bValues(1, i) & ":"
                            GoTo GoToNext
                        End If
                        lblObject.Text = bValues(1, i)
                    End If
GoToNext:
                End If

            Next
        Next

        If bUseToolTips = True Then
            MyToolTip.Active = True
        Else
            MyToolTip.Active = False
        End If

        Call Close_Database()

        Exit Sub

DataError:

        sErrorString = "ERROR - " & Err.Number & " " & Err.Description
        Call Write_To_Error_Log(sFunction, sErrorString, sMsg)

        Select Case Err.Number

            Case Else

        End Select

        ' Release the reader and the connection that the error skipped past.
        On Error GoTo -1
        On Error Resume Next
        If MyDataReader IsNot Nothing Then MyDataReader.Close()
        Call Close_Database()

        sMsg = "There was an error during the " & sFunction & " process." & vbCrLf
        sMsg = sMsg & "If it persists please check the " & sAppName & " Wiki for help" & vbCrLf
        sMsg = sMsg & "You may also go to the support " & sAppName & " forum for help."

        MsgBox(sMsg, MsgBoxStyle.Exclamation, sAppName)

    End Sub

#End Region

#Region "Buttons"

    ''' <summary>
    ''' Clears both boxes before closing, the same as Cancel.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles cmdClose.Click

        txtUnBanPlayerName.Focus()
        txtUnBanPlayerName.Text = ""
        txtUnBanResult.Text = ""

        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles cmdOK.Click

        txtUnBanResult.Text = ""
        ' An empty name sends nothing, but the result box has already been cleared.
        If txtUnBanPlayerName.Text.Length = 0 Then Exit Sub

        ' The name goes inside double quotes, so Bob Smith is sent as unbanuser "Bob Smith".
        Call Socket_Send_Message("unbanuser " & Chr(34) & txtUnBanPlayerName.Text & Chr(34))

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles cmdCancel.Click

        txtUnBanPlayerName.Focus()
        txtUnBanPlayerName.Text = ""
        txtUnBanResult.Text = ""

        Me.Close()

    End Sub

#End Region

End Class
