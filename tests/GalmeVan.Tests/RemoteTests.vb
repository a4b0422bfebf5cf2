Imports GalmeVan

' Remote control and monitor data go to SQL Server, which is not reached here: these tests point
' the program at a loopback port with no server, so each path runs up to its SQL call and then
' takes its error path.
Public Class RemoteTests
    ' The setting is the Data Source of the connection string; the timeout that follows it keeps the
    ' refused connection from being retried for 15 seconds.
    Private Const NoServer As String = "127.0.0.1,1;Connect Timeout=1"

    ''' <summary>Lets the program's timers tick on the UI thread for a while; call inside OnUi.</summary>
    Private Sub RunTimers(ByVal seconds As Double)
        Dim until As Date = Now.AddSeconds(seconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub CommandPollReachesTheDatabaseAndStopsWhenItCannotBeRead()
        Dim saved As String = Module1.strRemoteDataPath
        Try
            Dim state = OnUi(Function()
                                 Dim main = StartedMain()
                                 Module1.strRemoteDataPath = NoServer
                                 Module1.booEnableRemoteControl = True
                                 Module1.sysCommandInterval = 1
                                 main.RemoteScreenAdjust()
                                 Dim started As Boolean = main.RemoteCmdTimer.Enabled
                                 RunTimers(2.5)
                                 Return {started, Module1.booEnableRemoteControl, main.RemoteCmdTimer.Enabled}
                             End Function)
            Assert.Equal(New Boolean() {True, False, False}, state)
            Assert.Single(Dialogs)
            Assert.Contains("in ReadCommandFile routine", Dialogs(0))
        Finally
            OnUi(Sub()
                     Module1.strRemoteDataPath = saved
                     Module1.booEnableRemoteControl = False
                     Module1.sysCommandInterval = 10
                     StartedMain().RemoteScreenAdjust()
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub SearchWithMonitorDataWritesTheTablesAndStopsMonitoringWhenTheyCannotBeWritten()
        Dim saved As String = Module1.strRemoteDataPath
        Try
            Dim state = OnUi(Function()
                                 Dim main = StartedMain()
                                 Module1.strRemoteDataPath = NoServer
                                 Module1.booEnableMonitorData = True
                                 main.RemoteScreenAdjust()
                                 Dim started As Boolean = main.RemoteMonTimer.Enabled
                                 main.btnRefreshNetwork_Click(main.btnRefreshNetwork, EventArgs.Empty)
                                 Return {started, Module1.booEnableMonitorData, main.RemoteMonTimer.Enabled, main.ListBox_IP.Items.Count = 9}
                             End Function)
            Assert.Equal(New Boolean() {True, False, False, True}, state)
            ' The first write fails; the other three are skipped rather than failing again.
            Assert.Single(Dialogs)
            Assert.Contains("in UpdateDevMonTable routine", Dialogs(0))
        Finally
            OnUi(Sub()
                     Module1.strRemoteDataPath = saved
                     Module1.booEnableMonitorData = False
                     StartedMain().RemoteScreenAdjust()
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub RemoteSpeakerCommandAdjustsThatSpeakerByTheGivenDecibels()
        Const speaker2 As String = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989"
        SnmpSet("127.0.0.4", speaker2, 536870912)
        Try
            ' "DS8000,127.0.0.4,3,2": speaker 2 of the DS8000 v3 stand-in up 3 dB from 0 dB.
            OnUi(Sub() StartedMain().AutoAdjustSpeakerRemote("127.0.0.4", 3, 2))
            Assert.Equal("758350564", SnmpGet("127.0.0.4", speaker2))
        Finally
            SnmpSet("127.0.0.4", speaker2, 536870912)
        End Try
    End Sub
End Class
