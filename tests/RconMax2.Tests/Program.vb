Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program once for all tests, as My.Application does: its own home folders, then the
''' default instance of frmRconMax run on a UI thread of its own. A watcher closes the splash
''' screen and every message box the program opens, answering Yes and keeping the message texts.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Public Shared Home As String
    Public Shared Form As frmRconMax
    Public Shared ReadOnly Messages As New List(Of String)
    Private Shared MyGameServer As StandIn

    ''' <summary>The game-server stand-in on loopback, started on first use.</summary>
    Public Shared ReadOnly Property GameServer As StandIn
        Get
            If MyGameServer Is Nothing Then MyGameServer = New StandIn("GameServer.exe", StandIn.Free_Port.ToString, "secret")
            Return MyGameServer
        End Get
    End Property

    Public Sub New()
        ' test.runsettings points HOME and XDG_DATA_HOME at folders of their own; each run starts them empty.
        Home = Environment.GetEnvironmentVariable("HOME")
        If Directory.Exists(Home) Then Directory.Delete(Home, True)
        If Directory.Exists(Environment.GetEnvironmentVariable("XDG_DATA_HOME")) Then Directory.Delete(Environment.GetEnvironmentVariable("XDG_DATA_HOME"), True)
        ' The program copies its shipped files from beside the entry assembly, which here is the
        ' test host, so they are put in its user folders first, as that copy would.
        For Each sFolder As String() In {({"Languages", "Languages"}), ({"DataFile", "DataFile"}), ({"pbucon", "Pbucon"})}
            Dim sShipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sFolder(0))
            If Not Directory.Exists(sShipped) Then Continue For
            Directory.CreateDirectory(Path.Combine(Home, "RconMax", sFolder(1)))
            For Each sFile As String In Directory.GetFiles(sShipped)
                File.Copy(sFile, Path.Combine(Home, "RconMax", sFolder(1), Path.GetFileName(sFile)))
            Next
        Next

        ' The notepad.exe stand-in of stubs/bin, on PATH as the README's start command puts it.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/bin")) & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim Ready As New ManualResetEvent(False)
        Dim UiThread As New Thread(Sub()
                                       Form = RconMax2.My.MyProject.Forms.frmRconMax
                                       AddHandler Form.Shown, Sub() Ready.Set()
                                       Application.Run(Form)
                                   End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()

        Dim Watcher As New Thread(AddressOf Close_Dialogs)
        Watcher.IsBackground = True
        Watcher.Start()

        If Not Ready.WaitOne(120000) Then Throw New TimeoutException("The main form did not open: " & String.Join(" / ", Messages))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If MyGameServer IsNot Nothing Then MyGameServer.Dispose()
        If modGlobal.iPBuconProcessID <> 0 Then Process.GetProcessById(modGlobal.iPBuconProcessID).Kill()
    End Sub

    Private Sub Close_Dialogs()
        Do
            Thread.Sleep(100)
            Try
                If Form IsNot Nothing AndAlso Form.IsHandleCreated Then Form.Invoke(New Action(AddressOf Close_Open_Dialogs))
            Catch
            End Try
        Loop
    End Sub

    Private Sub Close_Open_Dialogs()
        For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf OpenForm Is frmSplash Then
                OpenForm.Close()
            ElseIf OpenForm.GetType.Name = "MessageBoxForm" Then
                SyncLock Messages
                    Messages.Add(CStr(OpenForm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(OpenForm)))
                End SyncLock
                ' Yes answers a question box; an OK box just closes.
                OpenForm.DialogResult = DialogResult.Yes
            End If
        Next
    End Sub

End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class

''' <summary>Runs test steps on the program's UI thread, where its default form instances live.</summary>
Public Module Ui

    Public ReadOnly Property Main As frmRconMax
        Get
            Return ProgramFixture.Form
        End Get
    End Property

    Public Sub Run(ByVal Action As Action)
        Main.Invoke(Action)
    End Sub

    Public Function [Get](Of T)(ByVal Value As Func(Of T)) As T
        Return CType(Main.Invoke(Value), T)
    End Function

    ''' <summary>Starts a step that opens a modal dialog, without waiting for it.</summary>
    Public Sub Post(ByVal Action As Action)
        Main.BeginInvoke(Action)
    End Sub

    Public Function WaitUntil(ByVal Condition As Func(Of Boolean), Optional ByVal iSeconds As Integer = 10) As Boolean
        Dim dEnd As DateTime = Now.AddSeconds(iSeconds)
        Do
            If [Get](Condition) Then Return True
            Thread.Sleep(100)
        Loop While Now < dEnd
        Return False
    End Function

    ''' <summary>Clicks a control or menu item the way a user does, raising its Click event.</summary>
    Public Sub Click(ByVal Target As Object)
        Run(Sub()
                If TypeOf Target Is ToolStripItem Then
                    DirectCast(Target, ToolStripItem).PerformClick()
                Else
                    Target.GetType.GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty})
                End If
            End Sub)
    End Sub

    ''' <summary>Types a text into a box as a user does: the text, then a key press.</summary>
    Public Sub KeyIn(ByVal Box As TextBox, ByVal sText As String)
        Run(Sub()
                Box.Text = sText
                Box.GetType.GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, New Object() {New KeyPressEventArgs(sText.LastOrDefault)})
            End Sub)
    End Sub

    ''' <summary>Raises an event of a control as the user's action would, e.g. "OnLostFocus".</summary>
    Public Sub Raise(ByVal Target As Control, ByVal sOnEvent As String)
        Run(Sub() Target.GetType.GetMethod(sOnEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty}))
    End Sub

    ''' <summary>Calls a private member of an object on the UI thread.</summary>
    Public Function CallPrivate(ByVal Target As Object, ByVal sName As String, ParamArray Args() As Object) As Object
        Return [Get](Function() Target.GetType.GetMethod(sName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Target, Args))
    End Function

    ''' <summary>Reads a private field of an object on the UI thread.</summary>
    Public Function PrivateField(ByVal Target As Object, ByVal sName As String) As Object
        Return [Get](Function() Target.GetType.GetField(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Target))
    End Function

    ''' <summary>The message boxes shown since the last call, and forgets them.</summary>
    Public Function TakeMessages() As List(Of String)
        SyncLock ProgramFixture.Messages
            Dim Taken As New List(Of String)(ProgramFixture.Messages)
            ProgramFixture.Messages.Clear()
            Return Taken
        End SyncLock
    End Function

End Module
