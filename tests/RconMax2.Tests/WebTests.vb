''' <summary>
''' Check for updates, Check IP and the registration check against the web stand-ins: MariaDB with
''' stubs/webdb.sql, stubs/WhatIsMyIp on port 80, and the /etc/hosts lines that .ci/run adds.
''' </summary>
<Collection("Program")>
Public Class WebTests

    ''' <summary>
    ''' The update check reads this value from the ver_value of the appverWW row.
    ''' </summary>
    Private Shared Sub Set_Online_Version(ByVal sVersion As String)
        Sql("UPDATE \`<WEB_DATABASE_NAME>\`.check_version SET ver_value = '" & sVersion & "' WHERE ver_name = 'appverWW'")
    End Sub

    Private Shared Sub Sql(ByVal sStatement As String)
        ' The statement is run through the mariadb command-line client with -e, and the test waits
        ' for the client to exit.
        Dim Start As New ProcessStartInfo("mariadb", "-e """ & sStatement & """") With {.UseShellExecute = False}
        Using Sql As Process = Process.Start(Start)
            Sql.WaitForExit()
            ' A nonzero exit code from the client fails the test, so a statement that fails can't
            ' go unnoticed.
            Assert.Equal(0, Sql.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub Check_For_Updates_Compares_The_Online_Version()
        Assert.True(modGlobal.bCanSeeTheWeb, "The web stand-ins are not up (see README).")
        Assert.Contains([Get](Function() Main.lbSettingsStatusInfo.Items.Cast(Of Object).Select(Function(Item) Item.ToString).ToList), Function(sItem) sItem.EndsWith(" Checking Version"))
        Try
            ' Both an older and an equal online version must give the up-to-date text for 2.0.0.
            For Each sVersion As String In {"1.9.9", "2.0.0"}
                Set_Online_Version(sVersion)
                Click(Main.cmdSettingsUpdatesCheck)
                Assert.Equal("RconMax(WW) 2.0.0 is up to date.", [Get](Function() Main.txtSettingsUpdates.Text))
            Next
            Set_Online_Version("2.1.0")
            ' Queued messages are drained first, so the Single below sees only the message this
            ' check raises.
            TakeMessages()
            Click(Main.cmdSettingsUpdatesCheck)
            Assert.Equal("RconMax(WW) OUT OF DATE" & vbCrLf & "Please download version 2.1.0", [Get](Function() Main.txtSettingsUpdates.Text))
            Assert.Contains("the latest version 2.1.0", TakeMessages().Single)

            ' A version database that cannot be read is a failed check.
            Sql("RENAME TABLE \`<WEB_DATABASE_NAME>\`.check_version TO \`<WEB_DATABASE_NAME>\`.check_version_off")
            Try
                Click(Main.cmdSettingsUpdatesCheck)
                Assert.StartsWith("Unable to check file versions at this time.", [Get](Function() Main.txtSettingsUpdates.Text))
            Finally
                Sql("RENAME TABLE \`<WEB_DATABASE_NAME>\`.check_version_off TO \`<WEB_DATABASE_NAME>\`.check_version")
            End Try
        Finally
            ' Restores 2.0.0 so that other tests start from the up-to-date state.
            Set_Online_Version("2.0.0")
        End Try
    End Sub

    <Fact>
    Public Sub Check_Ip_Fills_The_Ip_Box()
        ' The box is cleared first, so the value asserted next can only come from this check.
        Run(Sub() Main.txtLcmMyIP.Text = "")
        Click(Main.menuLcmCheckIp)
        Assert.Equal("127.0.0.1", [Get](Function() Main.txtLcmMyIP.Text))
        Assert.Equal("127.0.0.1", modGlobal.sLcmMyIp)
    End Sub

    <Fact>
    Public Sub Registration_Is_Asked_Online_And_Refused()
        Assert.Contains([Get](Function() Main.lbSettingsStatusInfo.Items.Cast(Of Object).Select(Function(Item) Item.ToString).ToList), Function(sItem) sItem.EndsWith(" Checking on line registration"))
        Assert.False(modGlobal.bRegistered)
        ' The online check returns False, and the title and the disabled FTP group both stay in
        ' the unregistered state.
        Assert.False(modDataBase.Check_OnLine_Registration())
        Assert.Equal("RconMax(WW) - UnRegistered", [Get](Function() Main.Text))
        Assert.False([Get](Function() Main.gbFtp.Enabled))
    End Sub

End Class
