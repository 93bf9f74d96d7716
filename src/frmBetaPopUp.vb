''' <summary>
''' Shows a beta notice with the app name and version in the title, the supporter web address in the
''' message and this machine's system ID in a text box; OK shuts down the whole application.
''' </summary>
Public Class frmBetaPopUp

    Private Sub frmBetaPopUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = sAppName & " Version " & sAppVer
        lblMessage.Text = "This is a beta version of RconMax(WW) and is" & vbNewLine
        lblMessage.Text = lblMessage.Text & "intended for the sole use of RconMax Project Supporters." & vbNewLine & vbNewLine

        lblMessage.Text = lblMessage.Text & "To become a Project Supporter please visit" & vbNewLine
        lblMessage.Text = lblMessage.Text & sRconMaxWebAddress & vbNewLine & vbNewLine
        lblMessage.Text = lblMessage.Text & "The RconMax SystemID for this machine is:" & vbNewLine
        txtSystemID.Text = sSystemID

    End Sub

    ''' <summary>
    ''' End stops the entire program rather than closing this form, so dismissing the notice exits
    ''' the application.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        End
    End Sub

End Class
