''' <summary>
''' Keeps a template of the program's error-handling pattern: On Error jumps to a handler that logs
''' the error number and description, then shows the user a message box pointing to the wiki and
''' forum.
''' </summary>
Module modNOTES

    Private Sub Generic_Error_Code()

        Const sProcName As String = "Build Server List Tree"
        Dim sMsg As String = ""
        Dim sErr As String = ""

        On Error GoTo ERROR_OUT

        Exit Sub

ERROR_OUT:

        sErr = "ERROR - " & Err.Number & " " & Err.Description
        Write_To_Error_Log(sProcName, sErr, sMsg)
        Dim lErrNo As Integer = Err.Number

        sMsg = "There was an error during the " & sProcName & " process."
        sMsg = sMsg & vbNewLine & "If it persists please check the " & sAppName & " Wiki for help"
        sMsg = sMsg & vbNewLine & "You may also go to the support " & sAppName & " forum for help."

        MsgBox(sMsg, MsgBoxStyle.Exclamation, sAppName)

    End Sub

End Module
