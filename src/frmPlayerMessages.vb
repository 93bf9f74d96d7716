''' <summary>
''' Hosts the form for editing player quick messages, with eight message text boxes and eight button
''' text boxes. On load it applies interface text from language databases, with English first and
''' then the chosen language, before calling the quick-message file read and restoring the saved
''' window position. Load_Language matches database rows to controls by name, including controls
''' nested inside containers. OK saves the messages through the shared save routine and closes,
''' while Cancel just closes. Every close, through either button or the window frame, stores the
''' current location in settings for the next load.
''' </summary>
Public Class frmPlayerMessages
    Dim MyToolTip As New System.Windows.Forms.ToolTip

    Private Sub frmPlayerMessages_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' Runs on every close, including Cancel, so the position is kept even when the messages
        ' are not saved.
        My.Settings.frmPlayerMessages = Me.Location


    End Sub


    Private Sub frmPlayerMessages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' English is loaded before any other language so it acts as a base layer: a control the
        ' chosen language has no row for keeps its English text instead of its designer default.
        Dim MyTempLanguageFile As String

        'Load English in first
        If sFileLanguage <> "english.max" Then

            MyTempLanguageFile = sFolderLanguage & "english.max"

            Load_Language(MyTempLanguageFile)

        End If

        MyTempLanguageFile = sFolderLanguage & sFileLanguage
        Call Load_Language(MyTempLanguageFile)

        ' The messages are read only after both language passes have set the control texts.
        Call Player_Quick_Messages_Read_File()

        Call Set_Up_The_Form()

    End Sub

    Private Sub Set_Up_The_Form()

        'Sets the form up and populates it with values from the config files
        txtPlayerQuickMessage0.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessage1.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessage2.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessage3.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessage4.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessage5.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessage6.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessage7.BackColor = MyColourDataCleanBG

        txtPlayerQuickMessageButton0.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessageButton1.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessageButton2.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessageButton3.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessageButton4.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessageButton5.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessageButton6.BackColor = MyColourDataCleanBG
        txtPlayerQuickMessageButton7.BackColor = MyColourDataCleanBG

        ' Restores the position stored by FormClosing.
        Me.Location = My.Settings.frmPlayerMessages

    End Sub

    Private Sub Load_Language(ByVal sDataBasePath As String)


        'updated 180609

        'Loads the language file from the database and populates the form with the correct language
        'The language settings that are working will be stored in 
        'MyLanguageArray(FieldNames (Name, Text, Tooltip), Fields (alphabetical order), Controls

        Call Open_Database(sDataBasePath)

        ' The entries dimension is last because ReDim Preserve can only resize the last dimension.
        ' Row 0 holds the control name, row 1 the text and row 2 the text type.
        Dim MyLanguageArray(,) As Object = New Object(2, 0) {} 'form, control, etcc
        Dim MyForm As System.Windows.Forms.Form
        Dim MyFormControlsArray() As System.Windows.Forms.Control
        Dim MyControl As System.Windows.Forms.Control
        Dim MyFormName As String
        Dim MyControlName As String
        Dim MySearchString As String = ""
        Dim MyLanguageControlName As String = ""
        Dim MyLanguageControlText As String = ""
        Dim MyLanguageControlTextType As String = ""
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        MyForm = Me
        MyFormName = MyForm.Name

        ' Matches on this form's Name, wrapped in double quotes by Chr(34).
        MySearchString = "SELECT FormName, ControlName, TextType, TextValue FROM Language_Data WHERE " & _
        "FormName = " & Chr(34) & MyFormName & Chr(34)

        ' A missing table or an unreadable row ends the load; the texts already set stay.
        On Error GoTo Load_Language_Error
        MyCommand = New System.Data.OleDb.OleDbCommand(MySearchString, MyConnection)
        MyDataReader = MyCommand.ExecuteReader

        Do While MyDataReader.Read = True

            MyLanguageControlName = MyDataReader.Item("FormName")
            MyControlName = MyDataReader.Item("ControlName")
            MyLanguageControlTextType = MyDataReader.Item("TextType")

            ' Rows whose TextValue is null or empty are skipped, so they never blank out text set
            ' by an earlier language pass.
            If IsDBNull(MyDataReader.Item("TextValue")) Then
            Else

                MyLanguageControlText = MyDataReader.Item("TextValue")

                If MyLanguageControlText = "" Then
                Else

                    Do While InStr(MyLanguageControlText, "<CR>") > 0

                        j = InStr(MyLanguageControlText, "<CR>")
                        ' Replace swaps every "<CR>" marker at once, so the loop body runs a
                        ' single time per text.
                        MyLanguageControlText = MyLanguageControlText.Replace("<CR>", vbCrLf)

                    Loop

                    ' The array starts with one empty column. The first kept row fills column 0,
                    ' and each later row first adds a column: after three rows the upper bound is
                    ' 2.
                    If Not MyLanguageArray(0, 0) Is Nothing Then
                        ReDim Preserve MyLanguageArray(2, UBound(MyLanguageArray, 2) + 1)
                    End If

                    MyLanguageArray(0, UBound(MyLanguageArray, 2)) = MyControlName
                    MyLanguageArray(1, UBound(MyLanguageArray, 2)) = MyLanguageControlText
                    MyLanguageArray(2, UBound(MyLanguageArray, 2)) = MyLanguageControlTextType

                End If
            End If

        Loop

        MyDataReader.Close()

        'get an array of cotnrols that are on the form if the controls have a language file then lad them
        ReDim MyFormControlsArray(0)

        ' Collects only the form's top-level controls here; the loop below adds their children.
        For Each MyControl In Me.Controls

            If Not MyFormControlsArray(0) Is Nothing Then
                ReDim Preserve MyFormControlsArray(MyFormControlsArray.Length)
            End If

            MyFormControlsArray(MyFormControlsArray.Length - 1) = MyControl

        Next

        'need to loop through all controls and get all their controls
        k = 0
        i = 0
        k = MyFormControlsArray.Length

        ' Works as a breadth-first walk. The array is both the queue and the result, and k is
        ' re-read after each pass so newly appended children are visited too. For example, a form
        ' with a panel holding three boxes plus one button starts with 2 entries and ends with 5.
        Do While k > i

            For Each MyControl In MyFormControlsArray(i).Controls

                ReDim Preserve MyFormControlsArray(MyFormControlsArray.Length)
                MyFormControlsArray(MyFormControlsArray.Length - 1) = MyControl

            Next

            k = MyFormControlsArray.Length
            i = i + 1

        Loop

        For Each MyControl In MyFormControlsArray

            ' Every entry is checked, so when a name appears more than once, the last matching row
            ' wins.
            For j = 0 To UBound(MyLanguageArray, 2)

                If MyControl.Name = MyLanguageArray(0, j) Then

                    ' Text types are compared case-sensitively; only the exact value "tooltip"
                    ' goes to the tooltip, and any other type sets Text.
                    If MyLanguageArray(2, j) = "tooltip" Then

                        'no ToolTips have been found yet. if the language file has them then load them
                        MyToolTip.SetToolTip(MyControl, MyLanguageArray(1, j))

                    Else
                        If TypeOf MyControl Is Label Then
                            ' Labels get a trailing colon, so label texts in the database are
                            ' stored without one.
                            MyControl.Text = MyLanguageArray(1, j) & ":"

                        Else
                            MyControl.Text = MyLanguageArray(1, j)

                        End If

                    End If

                End If

            Next

        Next


        ' The tooltips stay attached to their controls; bUseToolTips only switches whether they
        ' are shown.
        If bUseToolTips = True Then
            MyToolTip.Active = True
        Else
            MyToolTip.Active = False
        End If

        Call Close_Database()
        Exit Sub

Load_Language_Error:
        ' The reader may not have been opened when the error happened, so it is closed only if it
        ' exists.
        If Not MyDataReader Is Nothing Then MyDataReader.Close()
        Call Close_Database()

    End Sub


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Saving happens before Close, so the location is stored after the messages are saved.
        Call Player_Quick_Messages_Save_File()
        Me.Close()

    End Sub

   
End Class
