Imports System.Data.SqlClient
Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' ************************************************************************
    ' Remote control: commands read from cmdSystem in the soldevan database
    ' ************************************************************************

    Private Sub RemoteCmdTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoteCmdTimer.Tick
        ReadCommandFile()
    End Sub

    ''' <summary>
    ''' Starts or stops the command poll and the monitor writes from the remote settings, and shows
    ''' the remote status boxes when remote control is on and System Setup asks for the control
    ''' data on the home screen. The command interval is in seconds, the monitor interval in
    ''' minutes, as System Setup labels them.
    ''' </summary>
    Public Sub RemoteScreenAdjust()
        Dim booShowRemote As Boolean

        If booEnableRemoteControl Then RemoteCmdTimer.Interval = 1000 * sysCommandInterval
        RemoteCmdTimer.Enabled = booEnableRemoteControl
        If booEnableMonitorData Then RemoteMonTimer.Interval = 60000 * sysMonitorInterval
        RemoteMonTimer.Enabled = booEnableMonitorData

        booShowRemote = booEnableRemoteControl And booShowDebug
        lblRemote.Visible = booShowRemote
        txtReadTime.Visible = booShowRemote
        txtRemoteStat1.Visible = booShowRemote
        txtRemoteStat2.Visible = booShowRemote
        txtRemoteStat3.Visible = booShowRemote
        txtRemoteStat4.Visible = booShowRemote
        txtRemoteStat5.Visible = booShowRemote
        txtRemoteStat6.Visible = booShowRemote
        txtCommand.Visible = booShowRemote
        txtCmdReply.Visible = booShowRemote
    End Sub

    ''' <summary>
    ''' Clears the execute switch of row 1 so the command is not run again on the next poll. It is
    ''' only called inside ReadCommandFile's Try, so a failure ends there and stops the poll instead
    ''' of leaving the switch set.
    ''' </summary>
    Public Sub ResetCmdSwitch()
        Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
            sqlconn.Open()
            Using SQLcmd As SqlCommand = New SqlCommand("UPDATE cmdSystem SET [cmdSysExecute] = 0 WHERE cmdRowNumber = 1", sqlconn)
                SQLcmd.ExecuteNonQuery()
            End Using
            sqlconn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the reply text to row 1, where the remote side and the next poll read it.
    ''' </summary>
    Public Sub SendCmdReply(ByVal strReply As String)
        Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
            sqlconn.Open()
            Using SQLcmd As SqlCommand = New SqlCommand("UPDATE cmdSystem SET [cmdSysReply] = @cmdSysReply WHERE cmdRowNumber = 1", sqlconn)
                SQLcmd.Parameters.Add(New SqlParameter("@cmdSysReply", strReply))
                SQLcmd.ExecuteNonQuery()
            End Using
            sqlconn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' ReadCommandFile sets booLockedByRemote before calling this.
    ''' </summary>
    Public Sub LockFromRemote()
        If booLockedByRemote = True Then
            DisableButtons()
        Else
            EnableButtons()
        End If
    End Sub

    ''' <summary>
    ''' Remote command "DS8000,controller,dB,designID": the design ID is the speaker (1-8) of that
    ''' controller. AutoAdjustSpeaker takes the change from lbldBChange, so it is put there first,
    ''' as AutoAdjustMasking does.
    ''' </summary>
    Public Sub AutoAdjustSpeakerRemote(ByVal strController As String, ByVal dBChange As Single, ByVal iDesignID As Integer)
        lbldBChange.Text = CStr(dBChange)
        AutoAdjustSpeaker(dBChange, iDesignID, strController)
    End Sub

    ''' <summary>
    ''' Inverse of TuneGetCurrentEQ: reads row 1 of cmdGenerator and sets the generator at GenIP to
    ''' it, at the OIDs TuneGetCurrentEQ reads (same device types, generators and order). Level,
    ''' high pass and low pass go through the tables TuneGetCurrentEQ decodes with; a value none of
    ''' them holds (TuneGetCurrentEQ stores those as 0) is left unset on the device. booLP12 picks
    ''' the low-pass table as slot 30 does in TuneGetCurrentEQ (True: the positive one) and is
    ''' written to slot 30 as 1 or 0. Errors are shown in message boxes, as in TuneGetCurrentEQ.
    ''' </summary>
    Public Sub TuneSetCurrentEQ(ByVal GenIP As String, ByVal GenName As String, ByVal booLP12 As Boolean)
        Dim EQVal(21) As Single, sngHighPass As Single, sngLowPass As Single
        Dim strGains() As String = {"gen125", "gen160", "gen200", "gen250", "gen315", "gen400", "gen500", "gen630", "gen800", "gen1000", "gen1250", "gen1600", "gen2000", "gen2500", "gen3150", "gen4000", "gen5000", "gen6300", "gen8000", "gen10000"}
        Dim HPFreq() As Single = {315, 250, 200, 160, 125}
        Dim HPValue() As Integer = {2145658337, 2146333858, 2146747758, 2147012669, 2147196181}
        Dim LPFreq() As Single = {250, 280, 315, 355, 400, 450, 500, 560, 630, 710, 800, 900, 1000, 1120, 1250, 1400, 1600, 1800, 2000, 2240, 2500, 2800, 3150, 3550, 4000, 4500, 5000, 5600, 6300, 7100, 8000, 9000, 10000}
        Dim LPValue0() As Integer = {-2078332718, -2070182230, -2060712234, -2049940228, -2037885889, -2024570955, -2011337926, -1995564952, -1977307994, -1956630562, -1933602961, -1908301482, -1883292613, -1853658160, -1822004187, -1786043297, -1738997969, -1692939602, -1647822159, -1594862106, -1538865019, -1475924620, -1404604886, -1325665801, -1239850262, -1147853924, -1059021738, -956121321, -840508898, -713332172, -575416509, -427161056, -282721585}
        Dim LPValue1() As Integer = {2050362754, 2039007415, 2025838980, 2010893447, 1994211482, 1975838233, 1957634275, 1936010798, 1911085142, 1882991469, 1851879573, 1817913573, 1784570914, 1745366618, 1703867693, 1657210811, 1596987371, 1538959524, 1483049894, 1418650242, 1352064304, 1279157642, 1199142714, 1113965272, 1025621547, 936104009, 855025540, 768021668, 679558019, 594150495, 516272690, 450360301, 404468153}
        Dim f As Integer
        Dim DeviceType As String = GetDeviceType(GenIP)

        ' The generator's block of MaskingOIDs, the rows TuneGetCurrentEQ reads: 1 master level, 2-21
        ' band gains 125 to 10000, 22-30 filter entries (24 decodes the high pass, 28 the low pass, 30
        ' picks its table). The DS8000 v4 has speakers, not generators.
        Dim iGen As Integer = Array.IndexOf(New String() {"Generator A", "Generator B", "Generator C", "Generator D"}, If(GenName = "Generators A & B", "Generator A", GenName))
        Dim oids() As String = MaskingOIDs(DeviceType)
        If iGen < 0 OrElse oids Is Nothing OrElse DeviceType = "DS8000 v4" OrElse (iGen + 1) * 30 > oids.Length Then
            MsgBox("There was an error with the Tune - Set operation: no generator " & GenName & " on " & DeviceType)
            Exit Sub
        End If
        Dim sIndex() As String = oids.Skip(iGen * 30).Take(30).ToArray()

        Try
            Using NewSQLConnection As New SqlConnection("Data Source=" & strRemoteDataPath & ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")
                NewSQLConnection.Open()
                Using SQLCmd As New SqlCommand("SELECT * FROM cmdGenerator WHERE genRowNumber = 1", NewSQLConnection)
                    Using readerGen As SqlDataReader = SQLCmd.ExecuteReader()
                        If readerGen.Read() = False Then
                            MsgBox("There was an error with the Tune - Set operation: cmdGenerator has no row 1")
                            Exit Sub
                        End If
                        EQVal(0) = CSng(readerGen("genLevel"))
                        For f = 1 To 20
                            EQVal(f) = CSng(readerGen(strGains(f - 1)))
                        Next
                        sngHighPass = CSng(readerGen("genHighPass"))
                        sngLowPass = CSng(readerGen("genLowPass"))
                    End Using
                End Using
            End Using

            Dim oManager As New ManagerSlave(Manager1)
            Dim oSet As New SetMessage
            oSet.Community = "Private"
            ' The master level uses the masking generator table (GlobalChangeChoices names the dB
            ' of each MaskinglevelValues row).
            For f = 1 To 77
                If Val(GlobalChangeChoices(f)) = EQVal(0) Then
                    oSet.Variables.Add(New Variable(sIndex(0), New SimpleType.Integer(MaskinglevelValues(f))))
                    Exit For
                End If
            Next
            For f = 1 To 20
                oSet.Variables.Add(New Variable(sIndex(f), New SimpleType.Integer(Eq_dBtoVal(EQVal(f)))))
            Next
            f = Array.IndexOf(HPFreq, sngHighPass)
            If f >= 0 Then
                oSet.Variables.Add(New Variable(sIndex(23), New SimpleType.Integer(HPValue(f))))
            End If
            f = Array.IndexOf(LPFreq, sngLowPass)
            If f >= 0 Then
                If booLP12 Then
                    oSet.Variables.Add(New Variable(sIndex(27), New SimpleType.Integer(LPValue1(f))))
                    oSet.Variables.Add(New Variable(sIndex(29), New SimpleType.Integer(1)))
                Else
                    oSet.Variables.Add(New Variable(sIndex(27), New SimpleType.Integer(LPValue0(f))))
                    oSet.Variables.Add(New Variable(sIndex(29), New SimpleType.Integer(0)))
                End If
            End If

            Dim oResponse As ResponseMessage = oManager.GetResponse(oSet, GenIP)
            If oResponse.ErrorStatus = ErrorStatus.NoError Then
                SetDirty(GenIP)
            Else
                MsgBox("There was an error with the Tune - Set operation: " & oResponse.ErrorStatus.ToString)
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message & " -  " & ex.Source)
        End Try
    End Sub

    ' ************************************************************************
    ' Monitor data: written to the soldevan database after each device search
    ' ************************************************************************

    ''' <summary>
    ''' Each tick searches the network again; the search reads the I/O levels and ends by writing
    ''' the monitor tables (RefreshNetworkFixed1/2).
    ''' </summary>
    Private Sub RemoteMonTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoteMonTimer.Tick
        RefreshNetwork()
    End Sub

    ''' <summary>
    ''' As ReadCommandFile does for remote control: a failed write turns monitoring off until System
    ''' Setup enables it again, so the writes that follow in the same search are skipped.
    ''' </summary>
    Private Sub StopMonitorData(ByVal strRoutine As String)
        MsgBox(Err.Description & " in " & strRoutine & " routine")
        booEnableMonitorData = False
        RemoteMonTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Adds one row per device of the last search to monDevice, all with the same time: the listed
    ''' devices with their I/O levels, then the offline addresses with devOnline 0.
    ''' </summary>
    Public Sub UpdateDevMonTable()
        Dim i As Integer
        Dim dtScan As Date = Now
        If booEnableMonitorData = True Then
            Try
                Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                    sqlconn.Open()
                    For i = 1 To SystemDeviceCount
                        Using SQLcmd As SqlCommand = New SqlCommand("INSERT INTO monDevice (devTime, devIP, devOnline, devType, devZone, devLastMod, devModified, devOut1, devOut2, devOut3, devOut4, devOut5, devOut6, devOut7, devOut8, devIn7, devIn8) " _
                            & "VALUES (@devTime, @devIP, @devOnline, @devType, @devZone, @devLastMod, @devModified, @devOut1, @devOut2, @devOut3, @devOut4, @devOut5, @devOut6, @devOut7, @devOut8, @devIn7, @devIn8)", sqlconn)
                            SQLcmd.Parameters.Add(New SqlParameter("@devTime", dtScan))
                            SQLcmd.Parameters.Add(New SqlParameter("@devIP", SystemDeviceIPs(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOnline", SystemDeviceOnline(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devType", SystemDeviceType(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devZone", SystemDeviceZone(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devLastMod", SystemDeviceLastMod(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devModified", CInt(SystemDeviceModified(i))))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut1", SystemDeviceOut1(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut2", SystemDeviceOut2(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut3", SystemDeviceOut3(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut4", SystemDeviceOut4(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut5", SystemDeviceOut5(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut6", SystemDeviceOut6(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut7", SystemDeviceOut7(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devOut8", SystemDeviceOut8(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devIn7", SystemDeviceIn7(i)))
                            SQLcmd.Parameters.Add(New SqlParameter("@devIn8", SystemDeviceIn8(i)))
                            SQLcmd.ExecuteNonQuery()
                        End Using
                    Next
                    For i = 1 To SystemOfflineCount
                        Using SQLcmd As SqlCommand = New SqlCommand("INSERT INTO monDevice (devTime, devIP, devOnline) VALUES (@devTime, @devIP, 0)", sqlconn)
                            SQLcmd.Parameters.Add(New SqlParameter("@devTime", dtScan))
                            SQLcmd.Parameters.Add(New SqlParameter("@devIP", SystemOfflineIPs(i)))
                            SQLcmd.ExecuteNonQuery()
                        End Using
                    Next
                    sqlconn.Close()
                End Using
            Catch exMonWrite As Exception
                StopMonitorData("UpdateDevMonTable")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Starts monDevice afresh (System Setup calls this when the search ranges are saved), then
    ''' adds the rows of the last search.
    ''' </summary>
    Public Sub FillDevMonTable()
        If booEnableMonitorData = True Then
            Try
                Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                    sqlconn.Open()
                    Using SQLcmd As SqlCommand = New SqlCommand("DELETE FROM monDevice", sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                    sqlconn.Close()
                End Using
            Catch exMonWrite As Exception
                StopMonitorData("FillDevMonTable")
            End Try
            UpdateDevMonTable()
        End If
    End Sub

    ''' <summary>
    ''' Adds one row with the time and the system counts of the last search to monSystem.
    ''' </summary>
    Public Sub UpdateSysMonTable()
        If booEnableMonitorData = True Then
            Try
                Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                    sqlconn.Open()
                    Using SQLcmd As SqlCommand = New SqlCommand("INSERT INTO monSystem (sysTime, sysDeviceCount, sysOfflineCount) VALUES (@sysTime, @sysDeviceCount, @sysOfflineCount)", sqlconn)
                        SQLcmd.Parameters.Add(New SqlParameter("@sysTime", Now))
                        SQLcmd.Parameters.Add(New SqlParameter("@sysDeviceCount", SystemDeviceCount))
                        SQLcmd.Parameters.Add(New SqlParameter("@sysOfflineCount", SystemOfflineCount))
                        SQLcmd.ExecuteNonQuery()
                    End Using
                    sqlconn.Close()
                End Using
            Catch exMonWrite As Exception
                StopMonitorData("UpdateSysMonTable")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Replaces monZone with the control groups (zone names) the last search found.
    ''' </summary>
    Public Sub FillZoneTable()
        Dim i As Integer
        If booEnableMonitorData = True Then
            Try
                Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                    sqlconn.Open()
                    Using SQLcmd As SqlCommand = New SqlCommand("DELETE FROM monZone", sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                    For i = 1 To UZoneCtr
                        Using SQLcmd As SqlCommand = New SqlCommand("INSERT INTO monZone (zoneNumber, zoneName) VALUES (@zoneNumber, @zoneName)", sqlconn)
                            SQLcmd.Parameters.Add(New SqlParameter("@zoneNumber", i))
                            SQLcmd.Parameters.Add(New SqlParameter("@zoneName", SystemZoneNames(i)))
                            SQLcmd.ExecuteNonQuery()
                        End Using
                    Next
                    sqlconn.Close()
                End Using
            Catch exMonWrite As Exception
                StopMonitorData("FillZoneTable")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Replaces monProfile with the eight profile schedules (the fields of Profiles.dat).
    ''' </summary>
    Public Sub FillProfileTable()
        Dim i As Integer
        If booEnableMonitorData = True Then
            Try
                Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                    sqlconn.Open()
                    Using SQLcmd As SqlCommand = New SqlCommand("DELETE FROM monProfile", sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                    For i = 1 To 8
                        Using SQLcmd As SqlCommand = New SqlCommand("INSERT INTO monProfile (proNumber, proDescription, proSaveFirmware, proTime, proDay, proEnabled) VALUES (@proNumber, @proDescription, @proSaveFirmware, @proTime, @proDay, @proEnabled)", sqlconn)
                            ' If(..., "") as in TuneGetCurrentEQ: a parameter whose value is Nothing
                            ' counts as not supplied.
                            SQLcmd.Parameters.Add(New SqlParameter("@proNumber", i))
                            SQLcmd.Parameters.Add(New SqlParameter("@proDescription", If(ProfileSchedules(i, 2), "")))
                            SQLcmd.Parameters.Add(New SqlParameter("@proSaveFirmware", If(ProfileSchedules(i, 3), "")))
                            SQLcmd.Parameters.Add(New SqlParameter("@proTime", If(ProfileSchedules(i, 4), "")))
                            SQLcmd.Parameters.Add(New SqlParameter("@proDay", If(ProfileSchedules(i, 5), "")))
                            SQLcmd.Parameters.Add(New SqlParameter("@proEnabled", If(ProfileSchedules(i, 6), "")))
                            SQLcmd.ExecuteNonQuery()
                        End Using
                    Next
                    sqlconn.Close()
                End Using
            Catch exMonWrite As Exception
                StopMonitorData("FillProfileTable")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the four monitor tables, one tab each, in a window of their own.
    ''' </summary>
    Private Sub ViewDeviceMonitorTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDeviceMonitorTableToolStripMenuItem.Click
        Dim strTables() As String = {"monDevice", "monSystem", "monZone", "monProfile"}
        Dim frmTables As New Form
        Dim tabTables As New TabControl
        frmTables.Text = "Monitor Tables"
        frmTables.Size = New Size(900, 500)
        tabTables.Dock = DockStyle.Fill
        frmTables.Controls.Add(tabTables)
        Try
            Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                For Each strTable As String In strTables
                    Dim tblMonitor As New DataTable
                    Using SQLAdapter As New SqlDataAdapter("SELECT * FROM " & strTable, sqlconn)
                        SQLAdapter.Fill(tblMonitor)
                    End Using
                    Dim grdMonitor As New DataGridView
                    grdMonitor.Dock = DockStyle.Fill
                    grdMonitor.ReadOnly = True
                    grdMonitor.DataSource = tblMonitor
                    Dim tabMonitor As New TabPage(strTable)
                    tabMonitor.Controls.Add(grdMonitor)
                    tabTables.TabPages.Add(tabMonitor)
                Next
            End Using
            frmTables.Show()
        Catch ex As Exception
            frmTables.Dispose()
            MsgBox(ex.Message & " in View Monitor Tables", MsgBoxStyle.Critical, "Privacy Manager")
        End Try
    End Sub

End Class
