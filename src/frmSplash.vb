''' <summary>
''' Puts the application name and version in the title bar when the form loads. Each picture box
''' opens its own stored web address through the shell, and OK closes the form. No handler shares
''' state with another.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                              Handles Me.Load

        Me.Text = sAppName + " - Version " + sAppVer

    End Sub

    Private Sub pbSponsor_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles pbSponsor.Click

        Call Process.Start(sSponsorsWebAddress)

    End Sub

    Private Sub pbMax_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles pbMax.Click

        Call Process.Start(sRconMAXDonationsWebAddress)

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles cmdOK.Click

        Me.Close()

    End Sub

End Class
