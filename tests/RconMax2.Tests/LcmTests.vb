Imports System.Threading

''' <summary>The live chat monitor: PBUCON and the game-server stand-in's players and UCON side.</summary>
<Collection("Program")>
Public Class LcmTests

    Private Shared ReadOnly Property Server As StandIn
        Get
            Return ProgramFixture.GameServer
        End Get
    End Property

    ''' <summary>Connects, gives the IP, starts PBUCON and ticks Monitor, as a user does.</summary>
    Public Shared Sub Start_Monitor()
        ConnectTests.Connect_To_StandIn()
        Run(Sub() Main.tcMax.SelectedTab = Main.tpLCM)
        If modGlobal.iPBuconProcessID <> 0 AndAlso [Get](Function() Main.tmrLCM.Enabled) Then Exit Sub
        Run(Sub() Main.txtLcmMyIP.Text = "127.0.0.1")
        Raise(Main.txtLcmMyIP, "OnLostFocus")
        TakeMessages()
        Dim iMark As Integer = Server.Mark
        If modGlobal.iPBuconProcessID = 0 Then Click(Main.cmdLcmStartPbucon)
        Assert.NotEqual(0, modGlobal.iPBuconProcessID)
        Assert.True(Server.WaitFor(Function(sLine) sLine.StartsWith("UCON client"), iMark, 30))
        Run(Sub() Main.chkLcmMonitor.Checked = False)
        Click(Main.chkLcmMonitor)
        Assert.True([Get](Function() Main.tmrLCM.Enabled))
    End Sub

    Public Shared Function Lcm_Player_In_Slot(ByVal iSlot As Integer) As String
        Return [Get](Function() CStr(Main.dgvLcmPlayers("Player", iSlot - 1).Value))
    End Function

    Public Shared Function Chat_Rows() As List(Of String)
        Return [Get](Function() modGlobal.dtLcmChat.Rows.Cast(Of DataRow).Select(Function(Row) CStr(Row("Rec") & "|" & Row("Player") & "|" & Row("Bad") & "|" & Row("Chat"))).ToList)
    End Function

    <Fact>
    Public Sub Joins_Chat_And_Leaves_Reach_The_Grids_Through_Pbucon()
        Start_Monitor()
        Server.Send("join Bob")
        Assert.True(WaitUntil(Function() Main.dgvLcmPlayers.Rows.Cast(Of DataGridViewRow).Any(Function(Row) CStr(Row.Cells("Player").Value) = "Bob" AndAlso CStr(Row.Cells("GUID").Value).Length = 32), 20), String.Join(" / ", Chat_Rows()) & " / " & String.Join(" / ", TakeMessages()))
        Server.Send("chat Bob hello there")
        Assert.True(WaitUntil(Function() Chat_Rows().Contains("C|Bob||hello there"), 20), String.Join(" / ", Chat_Rows()))
        Server.Send("leave Bob")
        Assert.True(WaitUntil(Function() Not Main.dgvLcmPlayers.Rows.Cast(Of DataGridViewRow).Any(Function(Row) CStr(Row.Cells("Player").Value) = "Bob"), 20))
    End Sub

End Class
